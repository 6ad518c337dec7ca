#!/usr/bin/env bash
# Builds every part and runs the tests under Mono, on a virtual display where there is none.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build AcchakuHagakiMaker.sln -nologo -v q
source stubs/printer/start.sh >/dev/null
export FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48)
# The runner runs from the tests' folder, so that Application.StartupPath is where the build puts
# the ini and HagakiDesign, as beside the program's exe.
bin=tests/AcchakuHagakiMaker.Tests/bin/Debug
cp "$runner"/* "$bin"/
xvfb=(); [ -n "${DISPLAY:-}" ] || xvfb=(xvfb-run -a)
out=$("${xvfb[@]}" env MONO_IOMAP=all mono "$bin/xunit.console.exe" "$bin/AcchakuHagakiMaker.Tests.dll" 2>&1) && rc=0 || rc=$?
echo "$out"
total=$(echo "$out" | sed -n 's/.*Total: \([0-9]*\).*/\1/p' | tail -1)
failed=$(echo "$out" | sed -n 's/.*Failed: \([0-9]*\).*/\1/p' | tail -1)
errors=$(echo "$out" | sed -n 's/.*Errors: \([0-9]*\).*/\1/p' | tail -1)
failed=$(( ${failed:-0} + ${errors:-0} ))
echo "$(( ${total:-0} - failed )) passed, $failed failed"
exit $rc
