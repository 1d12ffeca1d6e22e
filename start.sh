#!/usr/bin/env bash
# Builds the site, then serves src/ with fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT,
# in the foreground. Both servers end when this script ends.
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FCGI_PORT=${FCGI_PORT:-$((PORT + 1))}
SITE=$PWD/src
dotnet build src/App.vbproj -nologo -v q
TMP=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$TMP"' EXIT
cat > "$TMP/nginx.conf" <<CONF
daemon off;
pid $TMP/nginx.pid;
error_log $TMP/error.log;
events {}
http {
  access_log off;
  client_body_temp_path $TMP;
  fastcgi_temp_path $TMP;
  server {
    listen 127.0.0.1:$PORT;
    root $SITE;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:$FCGI_PORT;
    }
  }
}
CONF
fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:"$FCGI_PORT" &
nginx -c "$TMP/nginx.conf" &
echo "Serving http://127.0.0.1:$PORT/help/tips/tip7.aspx"
wait -n
