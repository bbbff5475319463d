#!/bin/bash
# The test command: builds the program and its tests, starts the stand-ins, runs every test under
# Mono and Xvfb and ends with the runner's own figures as "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export LANG=de_DE.UTF-8 MONO_IOMAP=all
started=$(bash stubs/standins.sh start test) || { echo "$started"; exit 1; }
echo "$started"
# Stand-ins that were already running (another run of the tests) are left to it.
case "$started" in *"already running"*) ;; *) trap 'bash stubs/standins.sh stop test' EXIT ;; esac
# The settings the tests save go to a fresh folder, so that no earlier run leaks into this one.
export XDG_DATA_HOME=$PWD/run/test/userdata XDG_CONFIG_HOME=$PWD/run/test/userconfig
rm -rf "$XDG_DATA_HOME" "$XDG_CONFIG_HOME"
rm -rf tests/TestResults
xvfb-run -a dotnet test tests/KommiCollo.Tests.vbproj --logger "trx;LogFileName=results.trx" --logger "console;verbosity=normal"
rc=$?
counters=$(grep -o '<Counters [^>]*>' tests/TestResults/results.trx 2>/dev/null)
passed=$(echo "$counters" | sed -n 's/.* passed="\([0-9]*\)".*/\1/p')
failed=$(echo "$counters" | sed -n 's/.* failed="\([0-9]*\)".*/\1/p')
echo "${passed:-0} passed, ${failed:-0} failed"
[ "$rc" -eq 0 ] && [ -n "$passed" ] && [ "${failed:-1}" -eq 0 ]
