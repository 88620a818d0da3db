#!/usr/bin/env bash
# Builds everything, starts the database from its seed, runs every test under Mono and xvfb-run, puts
# the seed back and ends with the line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build NovaClinic.sln -nologo -v q
bash stubs/SqlServer/servidor.sh reset
export LANG=es_ES.UTF-8 MONO_IOMAP=all FONTCONFIG_FILE="$PWD/bin/fonts.conf"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
xvfb-run -a -n 171 mono "$runner" bin/NovaClinic.Tests.dll -noshadow -parallel none | tee /tmp/novaclinic-tests.log
set -e
linea=$(grep -E "Total: [0-9]+" /tmp/novaclinic-tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$linea")
fallos=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$linea")
errores=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$linea")
saltados=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$linea")
bash stubs/SqlServer/servidor.sh reset >/dev/null 2>&1 || true
echo "$((total - fallos - saltados)) passed, $((fallos + errores)) failed"
[ "$((fallos + errores))" -eq 0 ] && [ "${total:-0}" -gt 0 ]
