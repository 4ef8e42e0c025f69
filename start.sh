#!/usr/bin/env bash
# Builds the project, lays out the web root (bin/, web.config, print/ShowLantaRia.aspx), makes
# sure PostgreSQL runs with the schema and the sample bill, then serves the site with
# mono-fastcgi-server4 behind nginx on 127.0.0.1 and prints the page's address.
set -euo pipefail
cd "$(dirname "$0")"
here=$PWD
port=${PORT:-8088}
export PGPASSWORD=shopaid PGOPTIONS="-c client_min_messages=warning"

mkdir -p out
dotnet build src/FennorenBillTransaction.vbproj -c Release -nologo > out/build.log || { cat out/build.log; exit 1; }
[ -f out/nginx/nginx.pid ] && kill "$(cat out/nginx/nginx.pid)" 2>/dev/null || true
[ -f out/fastcgi.pid ] && kill "$(cat out/fastcgi.pid)" 2>/dev/null || true
sleep 1
rm -rf out/www out/nginx && mkdir -p out/www/bin out/www/print out/nginx
cp src/bin/Release/net48/*.dll out/www/bin/
cp src/web.config out/www/
cp src/ShowLantaRia.aspx out/www/print/

pg_ctlcluster $(pg_lsclusters -h | head -n 1 | cut -d ' ' -f 1,2) start >/dev/null 2>&1 || true
su postgres -c "psql -qAtc \"SELECT 1 FROM pg_roles WHERE rolname = 'shopaid'\"" | grep -q 1 ||
    su postgres -c "psql -qc \"CREATE ROLE shopaid LOGIN PASSWORD 'shopaid'\" -c 'CREATE DATABASE shopaid OWNER shopaid'"
psql -h localhost -U shopaid -d shopaid -v ON_ERROR_STOP=1 -q -f stubs/schema.sql -f stubs/sample-bill.sql

setsid fastcgi-mono-server4 /applications=/:"$here/out/www" /socket=tcp:127.0.0.1:9000 \
    >out/fastcgi.log 2>&1 < /dev/null &
echo $! > out/fastcgi.pid
for _ in $(seq 60); do (exec 3<>/dev/tcp/127.0.0.1/9000) 2>/dev/null && break; sleep 1; done
cat > out/nginx/nginx.conf <<CONF
pid $here/out/nginx/nginx.pid;
error_log $here/out/nginx/error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$port;
        location / {
            root $here/out/www;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:9000;
        }
    }
}
CONF
nginx -c "$here/out/nginx/nginx.conf" -p "$here/out/nginx"
echo "http://127.0.0.1:$port/print/ShowLantaRia.aspx"
