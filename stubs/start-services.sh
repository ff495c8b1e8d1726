#!/usr/bin/env bash
# Starts what the program needs on this machine, each stand-in only if it is not already answering:
# MariaDB with stubs/SqlServer/db loaded, the SQL Server stand-in (TDS on 127.0.0.1:1433) and the
# Command_Manager stand-in (SOAP on 127.0.0.1:5080). Logs go to $DALREDEX_LOGS (default /tmp/dalredex-logs).
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
logs="${DALREDEX_LOGS:-/tmp/dalredex-logs}"
mkdir -p "$logs"

answers() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
wait_port() {
  for _ in $(seq 1 120); do answers "$1" && return 0; sleep 1; done
  echo "nothing answers on port $1; see $logs" >&2; return 1
}

# DALREDEX_NO_RELOAD=1 keeps the database as it is when MariaDB already answers.
if [ "${DALREDEX_NO_RELOAD:-}" != 1 ] || ! answers 3306; then
  bash "$here/SqlServer/mariadb.sh"
fi

dotnet build "$here/SqlServer" -c Release -v q -nologo >"$logs/build-sqlserver.log"
dotnet build "$here/CommandManager" -c Release -v q -nologo >"$logs/build-commandmanager.log"

if ! answers 1433; then
  nohup dotnet run --no-build -c Release --project "$here/SqlServer" >"$logs/sqlserver.log" 2>&1 &
fi
if ! answers 5080; then
  nohup dotnet run --no-build -c Release --project "$here/CommandManager" >"$logs/commandmanager.log" 2>&1 &
fi
wait_port 1433
wait_port 5080

# CUPS with one queue: Mono's print dialog offers only the printers cupsd lists (the tests print to a file).
if ! pgrep -x cupsd >/dev/null; then /usr/sbin/cupsd; fi
lpstat -p Dalredex >/dev/null 2>&1 || { lpadmin -p Dalredex -E -v file:///dev/null && lpadmin -d Dalredex; }
