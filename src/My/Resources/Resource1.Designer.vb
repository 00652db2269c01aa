Option Strict On
Option Explicit On

Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class Resource1
        
        Friend Sub New()
            MyBase.New
        End Sub
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TRoomView.Resource1", GetType(Resource1).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property I催款标识() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I催款标识", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I凌晨房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I凌晨房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I加床() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I加床", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I勿扰() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I勿扰", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I在住房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I在住房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I在住房B() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I在住房B", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I当日预到() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I当日预到", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I当日预离() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I当日预离", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I留言() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I留言", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I续住房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I续住房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I维修房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I维修房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I背景图() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I背景图", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I自用房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I自用房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I钟点房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I钟点房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I锁房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I锁房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I长包房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I长包房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property I预订房() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I预订房", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
