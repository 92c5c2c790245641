#!/usr/bin/env bash
# Start of the program here: starts the SQL Server stand-in (stubs/SqlServer) unless one listens on
# the port (SQL Server's 1433 by default, where SqlClient looks for a server named without a port),
# builds the templates ISDP_Full and ISDP_Gratuit from ISDP_Full.sql through it, attaches the working
# database from the data-files folder <data>/C:\GarneTo-Date\SQLServer\<database>\ and writes the
# settings utilDB and FrmSelectDB read into Mono's registry: the server by this machine's name, the
# data-files folder (PregatireStandIn.cs). Puts the service-command stand-ins (stubs/ServiceCommands:
# net, sc) on PATH, then starts DevizD.exe with the arguments given after --.
# Usage (from anywhere): bash DevizD/src/Template/pornire.sh [port] [database] [--fara-program] [-- program arguments]
set -eu
radacina="$(cd "$(dirname "$0")/../../.." && pwd)"
port="${1:-1433}"
baza="${2:-ISDP}"
date="${GARNETO_SQL_DATA:-$HOME/.garneto-sql}"
instalare="$radacina/DevizD/src/bin/Debug"
sablon="$radacina/DevizD/src/Template"
export MONO_IOMAP=all
export PATH="$radacina/stubs/ServiceCommands:$PATH"

if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
  [ -f "$radacina/stubs/SqlServer/bin/Debug/SqlServer.dll" ] || dotnet build "$radacina/stubs/SqlServer" -nologo -v q
  mkdir -p "$date"
  nohup dotnet "$radacina/stubs/SqlServer/bin/Debug/SqlServer.dll" "$port" "$date" >"$date/standin.log" 2>&1 &
  echo $! >"$date/standin.pid"
  for i in $(seq 1 100); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.1; done
fi

# Upgrade step 169.0027 starts "<System folder>\regedt32.exe"; Mono has no System folder (""), so the
# program starts \regedt32.exe at the root of the file system: the stand-in (stubs/regedt32) goes there.
[ "/regedt32.exe" -nt "$radacina/stubs/regedt32/regedt32.cs" ] || mcs -nologo -out:/regedt32.exe "$radacina/stubs/regedt32/regedt32.cs"

mkdir -p "$instalare/Template"
cp "$sablon/ISDP_Full.sql" "$instalare/Template/ISDP_Full.sql"
unelte="$(mktemp -d)"
mcs -nologo -r:System.Data.dll -out:"$unelte/PregatireStandIn.exe" "$sablon/PregatireStandIn.cs"
mono "$unelte/PregatireStandIn.exe" "$port" "$instalare" "$baza" "$date/C"
rm -rf "$unelte"

argumente=()
while [ $# -gt 0 ]; do
  case "$1" in
    --fara-program) exit 0 ;;
    --) shift; argumente=("$@"); break ;;
  esac
  shift
done
cd "$instalare"
if [ -n "${DISPLAY:-}" ]; then exec mono DevizD.exe "${argumente[@]}"; else exec xvfb-run -a mono DevizD.exe "${argumente[@]}"; fi
