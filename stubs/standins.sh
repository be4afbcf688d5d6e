# Sourced by start.sh and tests/run.sh: builds and starts the stand-ins of stubs/, and stops them
# when the calling script ends.
#   - socat's pseudo-terminal pair: the device on one end, the program's serial port ($PORTA) on
#     the other;
#   - the device stand-in (stubs/Device), answering from the register file $REGISTRI;
#   - the update server stand-in: Debian's pyftpdlib serving stubs/Update on 127.0.0.1:2121.
# LD_PRELOAD=$SHIM lets Mono's SerialPort open the pty (see stubs/Device/ptyshim.c).
mkdir -p build
dotnet build stubs/Device/Device.vbproj -nologo -v q -o build/device >/dev/null
gcc -shared -fPIC -O2 -o build/ptyshim.so stubs/Device/ptyshim.c -ldl
SHIM=$PWD/build/ptyshim.so
LINEA=${LINEA:-$(mktemp -d /tmp/cyvevex.XXXX)}
mkdir -p "$LINEA"
PORTA=$LINEA/ttyCyveVex
socat pty,raw,echo=0,link="$LINEA/device" pty,raw,echo=0,link="$PORTA" &
STANDIN_PIDS=$!
for i in $(seq 50); do [ -e "$PORTA" ] && [ -e "$LINEA/device" ] && break; sleep 0.1; done
mono build/device/Device.exe "$LINEA/device" "$REGISTRI" &
STANDIN_PIDS="$STANDIN_PIDS $!"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -d stubs/Update -u '<ftp-user>' -P '<ftp-password>' >"$LINEA/ftp.log" 2>&1 &
STANDIN_PIDS="$STANDIN_PIDS $!"
trap 'kill $STANDIN_PIDS 2>/dev/null; rm -rf "$LINEA"' EXIT
sleep 1
