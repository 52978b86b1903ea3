#!/usr/bin/env bash
# Starts the screen: installs what it needs (Debian packages, .NET SDK present), builds, starts
# PostgreSQL with the schema, and serves the site on http://127.0.0.1:8080 (nginx in front of
# fastcgi-mono-server4 on 127.0.0.1:9000).
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
run=$root/web/run
if ! command -v fastcgi-mono-server4 >/dev/null || ! command -v nginx >/dev/null || ! command -v pg_ctlcluster >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-devel mono-fastcgi-server4 nginx-light postgresql curl
fi
dotnet build "$root/src/App.vbproj" -nologo -v q

pg_ctlcluster 15 main start 2>/dev/null || true
until pg_isready -h 127.0.0.1 -q; do sleep 1; done
su postgres -c "psql -tAc \"select 1 from pg_roles where rolname = 'lab'\"" | grep -q 1 ||
    su postgres -c "psql -c \"create role lab login password 'lab'\" -c 'create database lab owner lab'"
export PGPASSWORD=lab
psql -h 127.0.0.1 -U lab lab -tAc "select to_regclass('micro_result')" | grep -q micro_result ||
    psql -h 127.0.0.1 -U lab lab -q -v ON_ERROR_STOP=1 -f "$root/db/schema.sql"

mkdir -p "$run"
[ -f "$run/mono.pid" ] && kill "$(cat "$run/mono.pid")" 2>/dev/null || true
[ -f "$run/nginx.pid" ] && kill "$(cat "$run/nginx.pid")" 2>/dev/null || true
sleep 1
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run;
    server {
        listen 127.0.0.1:8080;
        root $root/web;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:9000;
        }
    }
}
CONF
nohup fastcgi-mono-server4 /applications=/:"$root/web" /socket=tcp:127.0.0.1:9000 > "$run/mono.log" 2>&1 &
echo $! > "$run/mono.pid"
nginx -c "$run/nginx.conf"
until curl -sf -o /dev/null "http://127.0.0.1:8080/SignIn.aspx"; do sleep 1; done
echo "Site: http://127.0.0.1:8080/LabResult/Type7ResultMicrobiology.aspx"
