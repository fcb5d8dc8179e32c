#!/usr/bin/env bash
# Installs what is missing, starts PostgreSQL with the page's database, builds, and serves
# http://127.0.0.1:8080/EMR/EMROPDiagnosisLog.aspx (nginx in front of fastcgi-mono-server4) until stopped.
set -eu
cd "$(dirname "$0")"
packages="mono-runtime libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil libmono-system-data4.0-cil
  mono-fastcgi-server4 nginx-light binutils-mingw-w64-x86-64 postgresql"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $packages
fi

read -r version cluster _ < <(pg_lsclusters -h | head -n 1)
admin() { runuser -u postgres -- psql -qtAX -c "$1"; }
database() {
    pg_isready -q || pg_ctlcluster "$version" "$cluster" start || return
    [ "$(admin "SELECT 1 FROM pg_roles WHERE rolname = 'emr'")" = 1 ] || admin "CREATE ROLE emr LOGIN PASSWORD 'emr'" || return
    [ "$(admin "SELECT 1 FROM pg_database WHERE datname = 'emr'")" = 1 ] || admin "CREATE DATABASE emr OWNER emr" || return
    PGPASSWORD=emr psql -qX -v ON_ERROR_STOP=1 -h 127.0.0.1 -U emr -d emr -f src/App_Data/EMR.sql
}
# The server is restarted so that it is this run's own, not one left from before that may be going away;
# if it goes away all the same, it is waited out and started again.
pg_ctlcluster "$version" "$cluster" restart || true
for try in $(seq 30); do
    database && break
    [ "$try" -lt 30 ] || exit 1
    sleep 1
done

dotnet build src/App.vbproj

fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9080 &
trap 'kill $! 2>/dev/null' EXIT
nginx -p "$PWD/" -c conf/nginx.conf
