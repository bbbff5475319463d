#!/bin/bash
# Starts and stops the stand-ins the program and its tests use on this machine:
#  - the SQL Server stand-in (stubs/SqlServer) with fresh databases made from
#    src/Database/SCHAUM_IID.sql and stubs/SqlServer/CP2DD.sql,
#  - CUPS with file-backed printer queues (Schaum-Drucker, Musterfrau-Drucker, Lieferliste = default),
#  - a label printer listener on 127.0.0.1:9100 that writes each label to a file.
# Usage: stubs/standins.sh start|stop app|test   (app: port 1433, test: port 14331; files under run/<mode>/)
set -u
cd "$(dirname "$0")/.."
ROOT=$(pwd)
ACTION=${1:-start}
MODE=${2:-app}
PORT=1433
[ "$MODE" = test ] && PORT=14331
RUN=$ROOT/run/$MODE
PASSWORD=Kommi-Test-1

stop() {
  for p in sqlserver labels; do
    [ -f "$RUN/$p.pid" ] && kill "$(cat "$RUN/$p.pid")" 2>/dev/null
    rm -f "$RUN/$p.pid"
  done
  return 0
}

start_sql() {
  dotnet build -c Release -v q -nologo stubs/SqlServer/SqlServer.vbproj >"$RUN/sqlserver-build.log" 2>&1 || { cat "$RUN/sqlserver-build.log"; return 1; }
  rm -rf "$RUN/data"
  nohup dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port "$PORT" --password "$PASSWORD" --data "$RUN/data" \
    --script SCHAUM_IID=src/Database/SCHAUM_IID.sql --script CP2DD=stubs/SqlServer/CP2DD.sql >"$RUN/sqlserver.log" 2>&1 &
  echo $! >"$RUN/sqlserver.pid"
  for _ in $(seq 1 150); do
    grep -q "listening on" "$RUN/sqlserver.log" && return 0
    kill -0 "$(cat "$RUN/sqlserver.pid")" 2>/dev/null || break
    sleep 0.2
  done
  echo "SQL Server stand-in did not start:"; cat "$RUN/sqlserver.log"; return 1
}

start_printers() {
  mkdir -p "$RUN/printers" "$RUN/labels"
  chmod 777 "$RUN/printers" "$RUN/labels"
  if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    grep -q '^FileDevice Yes' /etc/cups/cups-files.conf || echo 'FileDevice Yes' >>/etc/cups/cups-files.conf
    mkdir -p /run/cups
    /usr/sbin/cupsd
    for _ in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
  fi
  for q in Schaum-Drucker Musterfrau-Drucker Lieferliste; do
    lpadmin -p "$q" -E -v "file://$RUN/printers/$q.prn" -m drv:///sample.drv/generic.ppd || return 1
    # A file: queue writes nothing for raw jobs (lp -o raw) unless a filter runs: give raw jobs a
    # pass-through filter (gziptoany copies them unchanged), PostScript stays as it was.
    sed '/^\*PCFileName/a *cupsFilter2: "application/vnd.cups-postscript application/postscript 0 -"\n*cupsFilter2: "application/vnd.cups-raw application/octet-stream -1 gziptoany"' \
      "/etc/cups/ppd/$q.ppd" >"$RUN/$q.ppd" && lpadmin -p "$q" -P "$RUN/$q.ppd" || return 1
  done
  lpadmin -d Lieferliste
  nohup socat -u TCP-LISTEN:9100,bind=127.0.0.1,fork,reuseaddr \
    SYSTEM:"cat > $RUN/labels/label-\$(date +%s%N).zpl" >"$RUN/labels.log" 2>&1 &
  echo $! >"$RUN/labels.pid"
}

case "$ACTION" in
  start)
    mkdir -p "$RUN"
    if [ -f "$RUN/sqlserver.pid" ] && kill -0 "$(cat "$RUN/sqlserver.pid")" 2>/dev/null; then
      echo "stand-ins ($MODE) already running"; exit 0
    fi
    stop
    start_sql && start_printers ;;
  stop) stop ;;
  *) echo "usage: $0 start|stop app|test"; exit 2 ;;
esac
