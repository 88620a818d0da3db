#!/usr/bin/env bash
# Builds everything, starts the database from its seed, runs every test under Mono and xvfb-run, puts
# the seed back and ends with the line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build NovaClinic.sln -nologo -v q
bash stubs/SqlServer/servidor.sh reset
# MONO_DEBUG=no-gdb-backtrace: a native crash ends Mono at once (its crash report hangs otherwise); timeout ends
# a run that hangs. A run without xunit's summary (libgdiplus crash, see README) is made once more.
export LANG=es_ES.UTF-8 MONO_IOMAP=all FONTCONFIG_FILE="$PWD/bin/fonts.conf" MONO_DEBUG=no-gdb-backtrace
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
for vez in 1 2; do
    timeout -k 60 1800 xvfb-run -a mono "$runner" bin/NovaClinic.Tests.dll -noshadow -parallel none | tee /tmp/novaclinic-tests.log
    grep -qE "Total: [0-9]+" /tmp/novaclinic-tests.log && break
    [ $vez = 2 ] || { echo "Mono ended before the tests' summary (native crash or hang): the tests run once more"; bash stubs/SqlServer/servidor.sh reset; }
done
set -e
linea=$(grep -E "Total: [0-9]+" /tmp/novaclinic-tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$linea")
fallos=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$linea")
errores=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$linea")
saltados=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$linea")
bash stubs/SqlServer/servidor.sh reset >/dev/null 2>&1 || true
echo "$((total - fallos - saltados)) passed, $((fallos + errores)) failed"
[ "$((fallos + errores))" -eq 0 ] && [ "${total:-0}" -gt 0 ]
