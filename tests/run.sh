#!/usr/bin/env bash
# Builds the program and its tests, starts the stand-ins (stubs/standins.sh) with a register file
# that the tests write, and runs the xunit tests under Mono in Xvfb.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/CyveVex.Tests/CyveVex.Tests.vbproj -nologo -v q
REGISTRI=$(mktemp /tmp/registri.XXXX)
. stubs/standins.sh
export CYVEVEX_PORTA=$PORTA CYVEVEX_REGISTRI=$REGISTRI LANG=it_IT.UTF-8 MONO_IOMAP=all
xunit=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
rc=0
LD_PRELOAD=$SHIM timeout 1200 xvfb-run -a -s "-screen 0 1280x800x24" mono "$xunit" \
  tests/CyveVex.Tests/bin/Debug/net48/CyveVex.Tests.dll -parallel none -noappdomain -xml "$LINEA/esito.xml" || rc=$?
sed -n 's/.*<assembly [^>]* passed="\([0-9]*\)" failed="\([0-9]*\)".*/\1 passed, \2 failed/p' "$LINEA/esito.xml"
exit $rc
