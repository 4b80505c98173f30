#!/usr/bin/env bash
# Installs what the program and its tests need, builds both and runs the tests under Xvfb,
# with a HOME of their own so that the stored settings start clean.
set -euo pipefail
cd "$(dirname "$0")"

missing=()
for package in mono-devel libmono-system-windows-forms4.0-cil xvfb xauth mednafen; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
fi

dotnet build MednaFEndPCE.Tests.vbproj -nologo -v quiet
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cd bin/Debug/net48
rm -f TestResult.xml
HOME=$(mktemp -d) MONO_IOMAP=all timeout 600 xvfb-run -a \
    mono "$packages/nunit.consolerunner/3.22.0/tools/nunit3-console.exe" --inprocess MednaFEndPCE.Tests.dll
# A run that the program's End cut short leaves no result file.
test -f TestResult.xml
