#!/usr/bin/env bash
# Starts one of the two programs against the SQL Server stand-in, starting the stand-in first when it isn't running.
# Usage: ./start.sh evvizo|valdavik     (needs a display; here: xvfb-run -a ./start.sh evvizo)
set -eu
root=$(cd "$(dirname "$0")" && pwd)
conf=Debug
server="$root/stubs/SqlServer/bin/$conf/net10.0/SqlServer.dll"
port=$(sed -n 's/.*"Port"[^0-9]*\([0-9]*\).*/\1/p' "$root/stubs/SqlServer/SqlServer.json")
[ -f "$server" ] || dotnet build "$root/VetClinic.slnx" -c $conf
if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
  mkdir -p "$root/data"
  nohup dotnet "$server" --port "$port" --data "$root/data" --schema "$root/db" > "$root/data/sqlserver.log" 2>&1 &
  for _ in $(seq 50); do grep -q listening "$root/data/sqlserver.log" 2>/dev/null && break; sleep 0.2; done
fi
export LANG=C.UTF-8 MONO_IOMAP=all
# Devices (stubs/Devices). The card reader/writer stand-in (libABS1231.so beside the program) keeps its card in
# data/devices. Each serial port named in SERIAL_PORTS is a pseudo-terminal with serialdev on the far end (log
# data/devices/COMn.log; what is written to data/devices/COMn.in, e.g. a caller-ID line, reaches the program);
# the port name is linked beside both programs, where Mono opens "COMn", and libptyserial.so gives the pty the
# modem lines Mono sets on open. The serial stand-ins stop with the program.
devices="$root/data/devices"
mkdir -p "$devices"
export ABS1231_DIR="$devices"
serial="$root/stubs/Devices/Serial"
if [ ! -f "$devices/serialdev" ] || [ "$serial/serialdev.c" -nt "$devices/serialdev" ]; then
  gcc -O2 -o "$devices/serialdev" "$serial/serialdev.c"
fi
if [ ! -f "$devices/libptyserial.so" ] || [ "$serial/ptyserial.c" -nt "$devices/libptyserial.so" ]; then
  gcc -shared -fPIC -O2 -o "$devices/libptyserial.so" "$serial/ptyserial.c" -ldl
fi
export LD_PRELOAD="$devices/libptyserial.so${LD_PRELOAD:+:$LD_PRELOAD}"
for port in ${SERIAL_PORTS:-COM1 COM2 COM3 COM4 COM5}; do
  if [ ! -e "$devices/$port" ]; then "$devices/serialdev" "$devices/$port" "$devices/$port.log" > /dev/null 2>&1 & fi
  for bin in "$root/001_EvviZo/src/bin/$conf/net48" "$root/002_ValdaVik/src/bin/$conf/net48"; do
    if [ -d "$bin" ]; then ln -sfn "$devices/$port" "$bin/$port"; fi
  done
done
case "${1:-evvizo}" in
  # ValdaVik's build holds both programs side by side, as they are installed (Home's 初期設定 starts ValdaVik.exe beside EvviZo.exe).
  evvizo)   cd "$root/002_ValdaVik/src/bin/$conf/net48" && exec mono EvviZo.exe ;;
  valdavik) cd "$root/002_ValdaVik/src/bin/$conf/net48" && exec mono ValdaVik.exe ;;
  *) echo "usage: $0 evvizo|valdavik" >&2; exit 2 ;;
esac
