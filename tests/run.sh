#!/usr/bin/env bash
# Builds the program, the stand-ins in stubs/ and the tests, then runs the tests under Mono
# inside Xvfb and ends with the line "N passed, N failed".
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/SyriLix.Tests.vbproj -nologo -clp:ErrorsOnly -v:q
for p in stubs/*/*.vbproj; do dotnet build "$p" -nologo -clp:ErrorsOnly -v:q; done
bash stubs/printers.sh
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
rm -f tests/bin/results.xml
set +e
timeout 2400 xvfb-run -a mono "$runner" tests/bin/Debug/net48/SyriLix.Tests.dll -noshadow -parallel none -verbose -xml tests/bin/results.xml
rc=$?
set -e
a=$(grep -o '<assembly [^>]*' tests/bin/results.xml)
count() { echo "$a" | sed -E "s/.* $1=\"([0-9]+)\".*/\1/"; }
echo "$(count passed) passed, $(( $(count failed) + $(count errors) )) failed"
exit $rc
