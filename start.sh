#!/usr/bin/env bash
# Builds the page, creates its database on the first start, and serves it through Mono's FastCGI
# server behind nginx at http://127.0.0.1:$PORT/admin/users/add.aspx until Ctrl-C.
# PORT (8080) and SITE (src/) may be set; NO_BUILD=1 skips the build.
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
SITE=${SITE:-$PWD/src}

[ -n "${NO_BUILD:-}" ] || dotnet build src/App.vbproj -nologo -v quiet
[ -f "$SITE/App_Data/users.db" ] || cat src/App_Data/schema.sql stubs/sample-data.sql | sqlite3 "$SITE/App_Data/users.db"

run=$(mktemp -d)
sed -e "s|@PORT@|$PORT|" -e "s|@RUN@|$run|g" -e "s|@SITE@|$SITE|" -e "s|@STUBS@|$PWD/stubs|" stubs/nginx.conf > "$run/nginx.conf"
fastcgi-mono-server4 /applications=/:"$SITE" /socket=unix /filename="$run/fastcgi.sock" &
fastcgi=$!
until [ -S "$run/fastcgi.sock" ]; do kill -0 $fastcgi; sleep 0.1; done
nginx -e stderr -c "$run/nginx.conf" &
web=$!
trap 'kill $fastcgi $web 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
echo "Serving http://127.0.0.1:$PORT/admin/users/add.aspx"
wait -n
