#!/usr/bin/env bash
# Starts the page on http://127.0.0.1:8080/IP/ParameterSettings.aspx: PostgreSQL (with its role,
# database and tables when missing), the build, fastcgi-mono-server4 and nginx. Runs in the
# foreground; Ctrl+C (or ending this script) stops the two servers it started.
set -eu
cd "$(dirname "$0")"
root=$PWD
run=$root/.run
mkdir -p "$run/logs" "$run/tmp"

service postgresql start >/dev/null
until runuser -u postgres -- pg_isready -q; do sleep 1; done
psql_admin() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -qtA "$@"; }
[ "$(psql_admin -c "SELECT 1 FROM pg_roles WHERE rolname = 'ipparam'")" = 1 ] ||
  psql_admin -c "CREATE ROLE ipparam LOGIN PASSWORD 'ipparam'"
[ "$(psql_admin -c "SELECT 1 FROM pg_database WHERE datname = 'ipparam'")" = 1 ] ||
  psql_admin -c "CREATE DATABASE ipparam OWNER ipparam"
export PGPASSWORD=ipparam
[ "$(psql -h localhost -U ipparam -d ipparam -qtA -c "SELECT to_regclass('ip_parameter') IS NOT NULL")" = t ] ||
  psql -h localhost -U ipparam -d ipparam -v ON_ERROR_STOP=1 -q -f db/schema.sql

dotnet build src/App.vbproj

cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/logs/error.log;
events {}
http {
    access_log $run/logs/access.log;
    client_body_temp_path $run/tmp/body;
    fastcgi_temp_path $run/tmp/fastcgi;
    proxy_temp_path $run/tmp/proxy;
    uwsgi_temp_path $run/tmp/uwsgi;
    scgi_temp_path $run/tmp/scgi;
    server {
        listen 127.0.0.1:8080;
        root $root/src;
        location / {
            fastcgi_pass 127.0.0.1:9000;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
        }
    }
}
CONF

fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9000 &
mono_pid=$!
nginx -p "$run" -c "$run/nginx.conf" &
nginx_pid=$!
trap 'kill $nginx_pid $mono_pid 2>/dev/null' EXIT INT TERM
echo "Serving http://127.0.0.1:8080/IP/ParameterSettings.aspx"
wait
