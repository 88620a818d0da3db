#!/usr/bin/env bash
# Starts NovaClinic: builds, starts PostgreSQL and the SQL Server stand-in (loading db/ on first run)
# and runs the program under Mono (es-ES culture, backslash paths), under xvfb-run without a display.
set -e
cd "$(dirname "$0")"
dotnet build NovaClinic.sln -nologo -v q
bash stubs/SqlServer/servidor.sh
cd bin
export LANG=es_ES.UTF-8 MONO_IOMAP=all FONTCONFIG_FILE="$PWD/fonts.conf"
if [ -n "$DISPLAY" ]; then exec mono NovaClinic.exe "$@"; else exec xvfb-run -a mono NovaClinic.exe "$@"; fi
