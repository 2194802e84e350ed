#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1: mono-fastcgi-server4 runs src/, nginx passes every request to it.
# SSI_PORT (default 8088) is the site's port; the FastCGI server listens on SSI_PORT + 1000.
set -euo pipefail
cd "$(dirname "$0")"
port=${SSI_PORT:-8088}
fastcgi=$((port + 1000))
run=${TMPDIR:-/tmp}/ssi-site-$port
dotnet build src/App.vbproj -nologo -v quiet
npm install --no-package-lock --no-audit --no-fund --silent
mkdir -p src/Scripts src/CSS
cp node_modules/jquery/dist/jquery.min.js node_modules/php-date-formatter/js/php-date-formatter.min.js \
    node_modules/jquery-mousewheel/jquery.mousewheel.min.js node_modules/jquery-datetimepicker/build/jquery.datetimepicker.min.js src/Scripts/
cp node_modules/jquery-datetimepicker/jquery.datetimepicker.css src/CSS/
[ -f src/App_Data/EMR.db ] || sqlite3 src/App_Data/EMR.db < src/App_Data/SurgicalSiteInfection.sql

mkdir -p "$run"
[ -f "$run/nginx.pid" ] && kill "$(cat "$run/nginx.pid")" 2>/dev/null || true
[ -f "$run/fastcgi.pid" ] && kill "$(cat "$run/fastcgi.pid")" 2>/dev/null || true
sleep 1
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$port;
        root $PWD/src;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fastcgi;
        }
    }
}
CONF
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$fastcgi > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -p "$run" -c "$run/nginx.conf" -e "$run/nginx.log"

page="http://127.0.0.1:$port/NS/SurgicalSiteInfection.aspx"
for _ in $(seq 60); do curl -sf -o /dev/null "$page" && break; sleep 1; done
echo "Serving: $page?pt_no=PT1001&OPIP=OP&VisitNo=V1&DoCode=D01"
