#!/usr/bin/env bash
# Builds and starts the program with what it needs from stubs/: MariaDB with stubs/SqlServer/db loaded,
# the SQL Server and Command_Manager stand-ins, and the program pointed at the Command_Manager stand-in.
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
export LANG=pt_BR.UTF-8 LC_ALL=pt_BR.UTF-8 MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit
dotnet build "$root/src" -v q -nologo
bash "$root/stubs/start-services.sh"
out="$root/src/bin/Debug/net48"
sed -i -e 's|<value>https\?://[^<]*command_manager.asmx</value>|<value>http://127.0.0.1:5080/command_manager.asmx</value>|' \
  -e 's|<value>https\?://[^<]*/geolocation/v1/geolocate|<value>http://127.0.0.1:5080/geolocation/v1/geolocate|' "$out/Dalredex.exe.config"
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$out/Dalredex.exe" "$@"
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/Dalredex.exe" "$@"
fi
