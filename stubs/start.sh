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
# Mono keeps the user-scoped settings in user.config under XDG_DATA_HOME, in a folder named after
# the program's path; a first run gets the connection strings pointed at the stand-ins, and all
# four settings, since Mono saves a setting that no config file holds as empty.
export XDG_DATA_HOME=$PWD/run/app/userdata XDG_CONFIG_HOME=$PWD/run/app/userconfig
exe=$PWD/run/app/program/KommiCollo.exe
settings=$XDG_DATA_HOME/KommiCollo/KommiCollo.exe_Url_$(echo -n "file://$exe" | sha1sum | cut -c1-40)
if [ ! -f "$settings/user.config" ]; then
  mkdir -p "$settings"
  cat >"$settings/user.config" <<EOF
<?xml version="1.0" encoding="utf-8"?>
<configuration>
  <userSettings><KommiCollo.My.MySettings>
    <setting name="ConfigConnectionString" serializeAs="String"><value>Data Source=127.0.0.1;Initial Catalog=SCHAUM_IID;User ID=sa;Password=Kommi-Test-1</value></setting>
    <setting name="ConfigConnStringTorlevik" serializeAs="String"><value>Data Source=127.0.0.1;Initial Catalog=CP2DD;User ID=sa;Password=Kommi-Test-1</value></setting>
    <setting name="Default_Mandant" serializeAs="String"><value /></setting>
    <setting name="Default_Terminart" serializeAs="String"><value>Standard</value></setting>
  </KommiCollo.My.MySettings></userSettings>
</configuration>
EOF
fi
if [ -n "${DISPLAY:-}" ]; then
  mono "$exe"
else
  xvfb-run -a mono "$exe"
fi
