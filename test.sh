#!/usr/bin/env bash
# Builds TRoomView, its example and its tests, then runs the tests under Mono (in Xvfb when there is no display).
set -uo pipefail
cd "$(dirname "$0")"

need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb xauth"
[ -d /usr/share/fonts/truetype/wqy ] || need="$need fonts-wqy-zenhei"
if [ -n "$need" ]; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $need || exit 1
fi

dotnet build tests/TRoomView.Tests.vbproj && dotnet build example/TRoomView.Example.vbproj || exit 1

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
results=tests/bin/results.xml
rm -f "$results"
# One test at a time: forms made on several threads at once crash Mono's Windows Forms.
run=(mono "$runner" tests/bin/Debug/net48/TRoomView.Tests.dll -xml "$results" -parallel none)
if [ -z "${DISPLAY:-}" ]; then
    xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}"
else
    "${run[@]}"
fi
status=$?

attr() { grep -o "<assembly [^>]*" "$results" | grep -o " $1=\"[0-9]*\"" | grep -o "[0-9]*"; }
if [ -f "$results" ]; then
    passed=$(attr passed); failed=$(( $(attr failed) + $(attr errors) ))
else
    passed=0; failed=1
fi
echo "$passed passed, $failed failed"
[ "$status" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
