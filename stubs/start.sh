#!/usr/bin/env bash
# Starts the replacement SMS gateway service (stubs/) at http://localhost:8080/Send.asmx: builds
# it, serves this folder with Mono's FastCGI server behind nginx, and waits until it answers.
# Safe to run twice: a service that already answers is left as it is.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
url=http://localhost:8080/Send.asmx
run=$here/run
stop="kill \$(cat '$run/fastcgi.pid' '$run/nginx.pid')"
if ! curl -sf -o /dev/null "$url"; then
  dotnet build "$here" -nologo -v q
  mkdir -p "$run"
  kill $(cat "$run"/*.pid 2>/dev/null) 2>/dev/null || true
  nohup fastcgi-mono-server4 /applications=/:"$here" /socket=tcp:127.0.0.1:9000 > "$run/fastcgi.log" 2>&1 &
  echo $! > "$run/fastcgi.pid"
  cat > "$run/nginx.conf" <<CONF
pid "$run/nginx.pid";
error_log "$run/nginx.log";
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:8080;
    location / {
      fastcgi_pass 127.0.0.1:9000;
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME "$here\$fastcgi_script_name";
    }
  }
}
CONF
  nginx -c "$run/nginx.conf"
  for i in $(seq 120); do curl -sf -o /dev/null "$url" && break; sleep 1; done
  curl -sf -o /dev/null "$url" || { echo "The service does not answer at $url; see $run/" >&2; exit 1; }
fi
echo "The replacement SMS gateway answers at $url. Stop it with: $stop"
