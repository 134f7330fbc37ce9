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
case "${1:-evvizo}" in
  evvizo)   cd "$root/001_EvviZo/src/bin/$conf/net48" && exec mono EvviZo.exe ;;
  valdavik) cd "$root/002_ValdaVik/src/bin/$conf/net48" && exec mono ValdaVik.exe ;;
  *) echo "usage: $0 evvizo|valdavik" >&2; exit 2 ;;
esac
