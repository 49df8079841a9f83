#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono and Xvfb with a fresh home (the Desktop).
# Ends with the line "N passed, N failed".
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/SelvoTia.Tests.vbproj -c Release -nologo -v q
tests=$PWD/tests/bin/Release/net48/SelvoTia.Tests.dll
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
work=$(mktemp -d)
mkdir -p "$work/home"
cd "$work"
HOME=$work/home MONO_IOMAP=all xvfb-run -a mono "$runner" "$tests" -parallel none | tee runner.log || true
awk -F'[:,]' '/Total:/ { seen = 1; bad = $4 + $6; print $2 - bad - $8 " passed, " bad " failed" } END { exit !seen || bad }' runner.log
