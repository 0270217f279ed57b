#!/usr/bin/env bash
# Starts the services and the program (needs an X display), building first when needed.
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
dotnet build src/ValneFen.vbproj -c Release -nologo -v q
bash scripts/services.sh start
trap 'bash "$root/scripts/services.sh" stop' EXIT
cd src/bin/Release/net48
LANG=tr_TR.UTF-8 MONO_IOMAP=all mono ValneFen.exe
