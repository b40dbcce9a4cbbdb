#!/usr/bin/env bash
# The README's start command: builds if needed, makes a working folder (run/) whose C:\FE\ holds the test
# certificates, starts the stand-in services on 127.0.0.1, points the program's settings at them and starts
# the program on $DISPLAY. The stand-in stops when the program ends.
set -e
cd "$(dirname "$0")/.."
port=${PORT:-8932}
[ -f src/bin/Debug/net48/FEConsultaCAE.exe ] || dotnet build src
[ -f stubs/bin/Debug/net48/Servicios.exe ] || dotnet build stubs
bash stubs/certs.sh run
cp src/bin/Debug/net48/FEConsultaCAE.exe* run/
sed -i "s#https://[a-z0-9.]*afip.gov.ar#http://127.0.0.1:$port#" run/FEConsultaCAE.exe.config
mono stubs/bin/Debug/net48/Servicios.exe "$port" &
trap 'kill $!' EXIT
cd run && mono FEConsultaCAE.exe
