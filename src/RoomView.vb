' Declares the designer-held half of a Windows Forms user control: a view panel, a tool panel,
' labels, a timer and a set of room tile controls, plus private state for room counts, a selected
' index, a list view, a popup menu and a panel height. Dispose releases the designer's component
' container and then lets the base control dispose itself. The four public events let a host react
' to mouse and key activity; nothing in this file raises them.
Option Explicit On 

Imports System.Threading
Imports Microsoft.Win32
Imports System.Windows
Imports System.Math
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The WithEvents fields below hold Nothing until they are assigned. Code that touches the
    ''' tiles, labels or panels belongs after this call, not before it. The m_lvwRoomList
    ''' initializer is the exception, because field initializers run before this line.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the container throws.
        Try
            ' The container is touched only when disposing is True, because on the finalizer path
            ' other managed objects may already be gone; it also stays Nothing if no component
            ' needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ViewPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolPanel As System.Windows.Forms.Panel
    Friend WithEvents LabelS1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The tile fields run from 101 to 121 and then from 194 to 200, so code that walks them by
    ''' number cannot assume one continuous range.
    ''' </summary>
    Friend WithEvents RoomSuit101 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit102 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit103 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit104 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit105 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit106 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit107 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit108 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit109 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit110 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit111 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit112 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit113 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit114 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit115 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit116 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit117 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit118 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit119 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit120 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit121 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit194 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit195 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit196 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit197 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit198 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit199 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit200 As TRoomView.RoomSuit
    Friend WithEvents LabelS15 As System.Windows.Forms.Label
    Friend WithEvents LabelS16 As System.Windows.Forms.Label

    Private m_intFixRoomCount As Integer
    Private m_intSumRoomCount As Integer
    Private m_intNowRoomCount As Integer
    ''' <summary>
    ''' This starts at 0 like every Integer field here, so it points at the first entry until
    ''' something sets it.
    ''' </summary>
    Private m_intSelectIndex As Integer
    Private m_blnLastClickIsRef As Boolean = False
    ''' <summary>
    ''' The instance is created as the RoomView is constructed, before InitializeComponent runs.
    ''' </summary>
    Private m_lvwRoomList As New ListView

    Public Event MyMouseUp As MyMouseUpEventHandler
    Public Event MyMouseDown As MyMouseDownEventHandler
    Public Event MyDoubleClick As MyDoubleClickEventHandler
    Public Event MyKeyDown As MyKeyDownEventHandler

    ''' <summary>
    ''' No menu is created here, so this stays Nothing until something assigns it.
    ''' </summary>
    Private m_mnuPopupMenu As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Control heights in Windows Forms are Integer, so a value stored here converts implicitly and
    ''' overflows past Integer.MaxValue.
    ''' </summary>
    Private m_lngViewPanelHeight As Long = 100
End Class
