#!/usr/bin/env bash
# TALRAZO: one script, two commands.
#   bash talrazo.sh test    builds everything and runs the tests
#   bash talrazo.sh start   starts the program
# Both start PostgreSQL (a private cluster under /tmp/talrazo-pg), create the role and databases of
# CFG_MULTISERVER.INI from db/, and start the SQL Server stand-in on 127.0.0.1:1433; they stop what
# they started when they end.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
cd "$ROOT"
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 MONO_IOMAP=all

need_packages() {
  local missing=()
  command -v mono >/dev/null && [ -f /usr/lib/mono/4.5/System.Windows.Forms.dll ] && [ -d /usr/lib/mono/4.5/Facades ] || missing+=(mono-complete)
  command -v xvfb-run >/dev/null || missing+=(xvfb)
  command -v xauth >/dev/null || missing+=(xauth)
  ls /usr/lib/postgresql/*/bin/pg_ctl >/dev/null 2>&1 || missing+=(postgresql)
  if [ ${#missing[@]} -gt 0 ]; then
    export DEBIAN_FRONTEND=noninteractive
    apt-get update -qq && apt-get install -y -qq "${missing[@]}" >/dev/null
  fi
}

build() {
  dotnet build tests/TALRAZO.Tests.vbproj -nologo -v q -c Debug
}

# PostgreSQL: a cluster of its own, reached by the stand-in on 127.0.0.1:$PGPORT with a password.
PGDIR=/tmp/talrazo-pg
export PGHOST=$PGDIR PGPORT=54329 PGUSER=postgres
PG_STARTED=
STANDIN_PID=
as_postgres() {
  if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi
}
# A server started from here keeps none of the script's open files (such as the lock of
# `flock /tmp/talrazo-db.lock bash talrazo.sh test`), which it would hold while it runs.
close_files() {
  local fd
  for fd in $(ls /proc/$BASHPID/fd); do [ "$fd" -gt 2 ] && eval "exec $fd>&-"; done
}
stop_services() {
  if [ -n "$STANDIN_PID" ]; then kill "$STANDIN_PID" 2>/dev/null || true; wait "$STANDIN_PID" 2>/dev/null || true; fi
  if [ -n "$PG_STARTED" ]; then as_postgres "$PGBIN/pg_ctl" -D "$PGDIR/data" -m fast -w stop >/dev/null || true; fi
}
start_services() {  # $1: fresh (drop and create the databases) or keep
  PGBIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
  trap stop_services EXIT
  if [ ! -f "$PGDIR/data/PG_VERSION" ]; then
    mkdir -p "$PGDIR/data"
    [ "$(id -u)" = 0 ] && chown -R postgres: "$PGDIR"
    as_postgres "$PGBIN/initdb" -D "$PGDIR/data" -U postgres --auth-local=trust --auth-host=scram-sha-256 >/dev/null
  fi
  if ! as_postgres "$PGBIN/pg_ctl" -D "$PGDIR/data" status >/dev/null 2>&1; then
    (close_files; as_postgres "$PGBIN/pg_ctl" -D "$PGDIR/data" -l "$PGDIR/log" -w \
      -o "-p $PGPORT -k $PGDIR -c listen_addresses=127.0.0.1" start >/dev/null)
    PG_STARTED=1
  fi
  bash db/00_databases.sh "$1"
  dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -c Debug
  if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    echo "127.0.0.1:1433 is taken: another SQL Server stand-in runs" >&2
    return 1
  fi
  (close_files; exec dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --pgport "$PGPORT" >&2) &
  STANDIN_PID=$!
  local i
  for i in $(seq 150); do
    (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && return 0
    kill -0 "$STANDIN_PID" 2>/dev/null || break
    sleep 0.2
  done
  echo "the SQL Server stand-in did not start on 127.0.0.1:1433" >&2
  return 1
}

run_tests() {
  local runner out
  runner=$(ls "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
  out=$(mktemp)
  set +e
  xvfb-run -a mono "$runner" tests/bin/Debug/net48/TALRAZO.Tests.dll -noshadow -noappdomain "$@" 2>&1 | tee "$out"
  local rc=${PIPESTATUS[0]}
  set -e
  # The plain closing line: N passed, N failed.
  local summary
  summary=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" | tail -1)
  rm -f "$out"
  [ -n "$summary" ] || return 1
  set -- $summary
  echo "tests: $(($1-$2-$3-$4)) passed, $(($2+$3)) failed, $4 skipped"
  # Mono may fail after the summary, finalizing forms once Windows Forms is gone: the summary decides.
  [ "$1" -gt 0 ] && [ "$2" = 0 ] && [ "$3" = 0 ] || return "$(( rc == 0 ? 1 : rc ))"
}

start() {
  dotnet build src/TALRAZO.vbproj -nologo -v q -c Debug
  start_services keep
  cd "$ROOT"
  if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/TALRAZO.exe
  else
    xvfb-run -a mono src/bin/Debug/net48/TALRAZO.exe
  fi
}

case "${1:-}" in
  test) shift; need_packages; build; start_services fresh; run_tests "$@" ;;
  start) need_packages; start ;;
  *) echo "usage: bash talrazo.sh test|start" >&2; exit 2 ;;
esac
