#!/bin/bash
# Stands in for IIS: builds the site when needed, creates its database when it is missing, and
# serves it with fastcgi-mono-server4 behind nginx until it is stopped.
# Settings: PORT (default 8080), SITE_ROOT (default src/), FCGI_PORT (default PORT + 1).
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FCGI_PORT=${FCGI_PORT:-$((PORT + 1))}
SITE_ROOT=$(realpath "${SITE_ROOT:-src}")

if [ ! -f src/bin/App.dll ] || [ -n "$(find src stubs -path '*/obj' -prune -o \( -name '*.vb' -o -name '*.vbproj' \) -newer src/bin/App.dll -print)" ]; then
    dotnet build src/App.vbproj
    touch src/bin/App.dll
fi

if [ ! -f "$SITE_ROOT/App_Data/app.db" ]; then
    sqlite3 "$SITE_ROOT/App_Data/app.db" < "$SITE_ROOT/App_Data/schema.sql"
fi

RUN_DIR=$(mktemp -d)
sed -e "s|@RUN_DIR@|$RUN_DIR|g" -e "s|@PORT@|$PORT|g" -e "s|@FCGI_PORT@|$FCGI_PORT|g" \
    -e "s|@SITE_ROOT@|$SITE_ROOT|g" nginx.conf > "$RUN_DIR/nginx.conf"

trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$RUN_DIR"' EXIT
trap 'exit 0' INT TERM
# Without file watching, Mono does not unload the application in the middle of the request whose
# old-build cleanup deletes dlls from bin; IIS lets that request finish.
MONO_IOMAP=all MONO_MANAGED_WATCHER=disabled fastcgi-mono-server4 --applications=/:"$SITE_ROOT" --socket=tcp:127.0.0.1:"$FCGI_PORT" &
nginx -e "$RUN_DIR/error.log" -c "$RUN_DIR/nginx.conf" -g 'daemon off;' &
echo "Serving http://127.0.0.1:$PORT/upgrades/upgradenotification.aspx?OldBuildNo=8300"
wait -n
