#!/usr/bin/env bash
# Builds the site and serves it with fastcgi-mono-server4 behind nginx on 127.0.0.1 until stopped.
# Usage: scripts/start.sh [PORT] [SITE_DIR]; PORT is 8080 and SITE_DIR src/ when not given.
# The page is then at http://127.0.0.1:PORT/Dietary/DietBookingNew.aspx.
set -e
cd "$(dirname "$0")/.."
port=${1:-8080}
site=$(cd "${2:-src}" && pwd)
dotnet build src/App.vbproj -nologo -v q
run=$(mktemp -d)
chmod 755 "$run"
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/nginx.log;
events {}
http {
  access_log off;
  client_body_temp_path $run/body;
  fastcgi_temp_path $run/fastcgi;
  proxy_temp_path $run/proxy;
  uwsgi_temp_path $run/uwsgi;
  scgi_temp_path $run/scgi;
  server {
    listen 127.0.0.1:$port;
    root $site;
    # App_Data (the store) and bin are not served, as under IIS.
    location ~ ^/(App_Data|bin)/ {
      return 404;
    }
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:$((port + 1));
    }
  }
}
CONF
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$((port + 1)) &
nginx -c "$run/nginx.conf" &
echo "Serving $site at http://127.0.0.1:$port/Dietary/DietBookingNew.aspx"
wait
