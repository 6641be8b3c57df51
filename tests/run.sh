#!/usr/bin/env bash
# Installs what is missing (Mono and its Windows Forms libraries, libgdiplus, Xvfb), builds the
# program and its tests, and runs the tests under Xvfb. Ends with the line "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-runtime libmono-system-windows-forms4.0-cil libmono-system-xml4.0-cil libmono-system-data4.0-cil
 libmono-system-ldap4.0-cil libmono-system-runtime4.0-cil libgdiplus xvfb x11-utils"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update && apt-get install -y $packages
fi
dotnet build tests/ClassicVehicleLogGUI.Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
xvfb-run -a mono "$runner" "$out/ClassicVehicleLogGUI.Tests.dll" --work="$out" --noresult | tee "$out/console.txt" || true
summary=$(grep -m1 "Test Count:" "$out/console.txt") || { echo "0 passed, 1 failed"; exit 1; }
passed=$(sed -E 's/.*Passed: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
echo "$passed passed, $failed failed"
grep -q "Overall result: Passed" "$out/console.txt"
