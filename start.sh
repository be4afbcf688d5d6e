#!/usr/bin/env bash
# Builds and starts CyveVex with its stand-ins: the device (stubs/Device, answering from
# stubs/Device/registri.txt) on a socat pty pair and the update server (stubs/Update).
# Type the printed port path in impostazioni; under xvfb-run when there is no display.
set -eu
cd "$(dirname "$0")"
dotnet build src/CyveVex.vbproj -nologo -v q
REGISTRI=$PWD/stubs/Device/registri.txt
# A fixed path, so that the port saved in impostazioni serves the next start too.
LINEA=/tmp/cyvevex
. stubs/standins.sh
echo "Porta seriale da scrivere in impostazioni: $PORTA"
run=()
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a -s "-screen 0 1280x800x24")
LD_PRELOAD=$SHIM LANG=it_IT.UTF-8 MONO_IOMAP=all "${run[@]}" mono src/bin/Debug/net48/CyveVex.exe "$@"
