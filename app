#!/usr/bin/env bash
# Builds the page and runs it on this machine, all on 127.0.0.1: PostgreSQL (a cluster of its own, kept where
# the postgres user can reach it wherever this checkout is),
# Mono's FastCGI server on the precompiled site that the build lays out in site/, and nginx in front.
#   ./app start   build, (re)start everything (the database is made and seeded the first time), print the URL;
#                 ./app start fresh seeds it again
#   ./app stop    stop what start started
#   ./app test    build, start on a freshly seeded database, run the tests, stop
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD RUN=$PWD/run SITE=$PWD/site
PG_PORT=55432 WEB_PORT=8088 FCGI_PORT=9088
PGBIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
PG=/var/lib/postgresql/post-dialysis-$(printf %s "$ROOT" | md5sum | cut -c1-8)
URL="http://127.0.0.1:$WEB_PORT/Dialysis/PostDialysisAssessment.aspx?Pt_No=P0001&VisitNo=1001"
export MONO_IOMAP=all

build() {
    npm ci --no-audit --no-fund --silent
    dotnet build src/App.vbproj -nologo -v:q -clp:ErrorsOnly
}

psql_as() { psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -p $PG_PORT -U "$@"; }

database() {
    if [ ! -d "$PG/data" ]; then
        install -d -o postgres "$PG"
        runuser -u postgres -- "$PGBIN/initdb" -D "$PG/data" -A trust -U postgres > "$PG/initdb.log"
    fi
    runuser -u postgres -- "$PGBIN/pg_ctl" -D "$PG/data" -l "$PG/log" -w \
        -o "-p $PG_PORT -k $PG -c listen_addresses=127.0.0.1" start > /dev/null
    if [ "${1:-}" = fresh ] || ! psql_as cas -d cas -c 'select 1' > /dev/null 2>&1; then
        psql_as postgres -d postgres -c "drop database if exists cas" \
            -c "do \$\$ begin if not exists (select from pg_roles where rolname = 'cas') then create role cas login; end if; end \$\$" \
            -c "create database cas owner cas"
        psql_as cas -d cas -f db/schema.sql -f db/seed.sql > /dev/null
    fi
}

start() {
    stop
    build
    mkdir -p "$RUN"
    database "${1:-}"
    nohup fastcgi-mono-server4 --applications=/:"$SITE" --socket=tcp:127.0.0.1:$FCGI_PORT \
        > "$RUN/fastcgi.log" 2>&1 &
    echo $! > "$RUN/fastcgi.pid"
    mkdir -p "$RUN/nginx"
    sed -e "s|@RUN@|$RUN|g" -e "s|@SITE@|$SITE|g" -e "s|@WEB_PORT@|$WEB_PORT|g" -e "s|@FCGI_PORT@|$FCGI_PORT|g" nginx.conf > "$RUN/nginx.conf"
    nginx -c "$RUN/nginx.conf" -p "$RUN/nginx"
    for _ in $(seq 60); do
        curl -sf -o /dev/null "$URL" && break
        sleep 2
    done
    curl -sf -o /dev/null "$URL" || { echo "The page did not answer; see run/fastcgi.log" >&2; return 1; }
    echo "Open $URL"
}

stop() {
    [ -f "$RUN/nginx/nginx.pid" ] && kill "$(cat "$RUN/nginx/nginx.pid")" 2> /dev/null || true
    [ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2> /dev/null || true
    rm -f "$RUN/fastcgi.pid"
    [ -d "$PG/data" ] && runuser -u postgres -- "$PGBIN/pg_ctl" -D "$PG/data" -m fast stop > /dev/null 2>&1 || true
}

run_tests() {
    dotnet build tests/Tests.vbproj -nologo -v:q -clp:ErrorsOnly
    start fresh
    trap stop EXIT
    local rc=0
    mono tests/bin/xunit.console.exe tests/bin/Tests.dll -noshadow -xml "$RUN/tests.xml" || rc=$?
    grep -o '<assembly [^>]*>' "$RUN/tests.xml" | sed -E 's/.* passed="([0-9]+)" failed="([0-9]+)".*/\1 passed, \2 failed/'
    return $rc
}

case "${1:-}" in
    start) start "${2:-}" ;;
    stop) stop ;;
    test) run_tests ;;
    *) echo "usage: ./app start [fresh]|stop|test" >&2; exit 2 ;;
esac
