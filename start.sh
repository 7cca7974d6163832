#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1:PORT (default 8080): Mono's FastCGI server runs src/
# behind nginx (stubs/nginx.conf). Run again to restart; `./start.sh PORT stop` stops it.
set -e
cd "$(dirname "$0")"
port=${1:-8080}
run=/tmp/scramblepad-$port
fastcgi=$((port + 1000))
for pid in "$run"/*.pid; do [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null || true; done
rm -rf "$run"
[ "$2" = stop ] && exit 0
dotnet build src/App.vbproj -nologo -v q
[ -f src/App_Data/scramblepad.db ] || sqlite3 src/App_Data/scramblepad.db < src/App_Data/schema.sql
mkdir -p "$run"
cp stubs/htpasswd "$run/htpasswd"
sed -e "s|@RUN@|$run|g; s|@PORT@|$port|g; s|@FASTCGI@|$fastcgi|g; s|@ROOT@|$PWD/src|g" stubs/nginx.conf > "$run/nginx.conf"
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$fastcgi > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -p "$run" -c "$run/nginx.conf"
page=http://127.0.0.1:$port/passwords/auth/scramble.aspx
for i in $(seq 60); do
    curl -sf -o /dev/null -u alice:alice-pin-pad "$page" && break
    sleep 1
done
echo "ScramblePad logon: $page"
