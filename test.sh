#!/bin/bash
# Builds everything and runs the xunit tests under Mono in an Xvfb of its own, against a fresh test database
# made from the schema (setup.sh must have started the services). Prints "N passed, N failed".
cd "$(dirname "$0")"
dotnet build BranoLio.slnx -v q -nologo -clp:ErrorsOnly || { echo "0 passed, 1 failed"; exit 1; }
export BRANOLIO_TEST_DB=/tmp/branolio-test.fdb
rm -f "$BRANOLIO_TEST_DB"
echo "create database 'localhost:$BRANOLIO_TEST_DB' user 'SYSDBA' password 'masterkey' default character set UTF8;" | isql-fb -q
isql-fb -q -user SYSDBA -password masterkey -i BranoLio/db/BranoLio.sql "localhost:$BRANOLIO_TEST_DB"
OUT=tests/BranoLio.Tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$OUT"/
# The runner is the process, so it takes the program's own settings (the web service's address).
cp "$OUT/BranoLio.exe.config" "$OUT/xunit.console.exe.config"
export MONO_IOMAP=all
# An X server of its own for the windows, on the first free display from :90.
N=90
while [ -e /tmp/.X$N-lock ] || [ -e /tmp/.X11-unix/X$N ]; do N=$((N + 1)); done
Xvfb :$N -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
XVFB=$!
for i in $(seq 1 50); do [ -e /tmp/.X11-unix/X$N ] && break; sleep 0.2; done
DISPLAY=:$N mono "$OUT/xunit.console.exe" "$OUT/BranoLio.Tests.dll" \
    -noappdomain -parallel none "$@" 2>&1 | tee /tmp/branolio-tests.log
kill $XVFB
SUMMARY=$(grep -E "Total: [0-9]+" /tmp/branolio-tests.log | tail -1)
count() { echo "$SUMMARY" | grep -oE "$1: [0-9]+" | grep -oE "[0-9]+" || echo 0; }
TOTAL=$(count Total); FAILED=$(count Failed); ERRORS=$(count Errors)
if [ -z "$SUMMARY" ] || [ "$TOTAL" -eq 0 ]; then TOTAL=1; FAILED=1; ERRORS=0; fi
FAILED=$((FAILED + ERRORS))
echo "$((TOTAL - FAILED)) passed, $FAILED failed"
[ "$FAILED" -eq 0 ]
