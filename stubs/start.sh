#!/bin/bash
# The start command: builds the program, starts the stand-ins (stubs/standins.sh), copies the
# program to run/app/program with its settings pointed at them (127.0.0.1) and starts it under
# Mono with a German culture; under Xvfb when there is no display. The stand-ins stop when the
# program ends.
set -u
cd "$(dirname "$0")/.."
dotnet build -v q -nologo src/KommiCollo.vbproj || exit 1
bash stubs/standins.sh start app || exit 1
trap 'bash stubs/standins.sh stop app' EXIT
rm -rf run/app/program && cp -r src/bin/Debug/net48 run/app/program
sed -i -e 's/172\.24\.12\.41\\schaum/127.0.0.1/g; s/192\.168\.13\.101/127.0.0.1/g; s/172\.24\.10\.18/127.0.0.1/g' \
  -e 's/&lt;password&gt;/Kommi-Test-1/g' run/app/program/KommiCollo.exe.config
mkdir -p /tmp/kommicollo/export
export LANG=de_DE.UTF-8 MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono run/app/program/KommiCollo.exe
else
  xvfb-run -a mono run/app/program/KommiCollo.exe
fi
