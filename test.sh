#!/usr/bin/env bash
# Builds every project and runs all tests under Mono, in a window server of their own (Xvfb).
set -u
cd "$(dirname "$0")"
root=$PWD
projects="stubs/windows/explorer/explorer.vbproj tests/WindowsUtilities.Tests/WindowsUtilities.Tests.vbproj tests/App.Tests/App.Tests.vbproj"
for p in $projects; do
  dotnet build "$p" -nologo -v q || exit 1
done

# Tests get a home of their own: the desktop, application data, Mono's registry store and settings.
home=$(mktemp -d)
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 -name xunit.console.exe)
log=$home/xunit.log
run_all() {
  HOME=$home windir=$root/stubs/windows PATH=$root/stubs/windows:$PATH MONO_IOMAP=all \
    xvfb-run -a -s "-screen 0 1024x768x24" bash -c \
    'status=0; for dll in tests/*/bin/Debug/net48/*.Tests.dll; do mono "$0" "$dll" -parallel none -noshadow || status=1; done; exit $status' \
    "$runner" >"$log" 2>&1
}
run_all
status=$?
# A window server that could not be reached is not a test failure: try once more.
if grep -q "Could not open display" "$log"; then run_all; status=$?; fi
cat "$log"
awk '/Total: [0-9]+, Errors/ { gsub(/,/, ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Errors:" || $i == "Failed:") f += $(i+1); if ($i == "Skipped:") s += $(i+1) } }
     END { printf "Tests: %d passed, %d failed, %d skipped\n", t - f - s, f, s }' "$log"
rm -rf "$home"
exit $status
