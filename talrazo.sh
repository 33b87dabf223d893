#!/usr/bin/env bash
# TALRAZO: one script, two commands.
#   bash talrazo.sh test    builds everything and runs the tests
#   bash talrazo.sh start   starts the program
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
cd "$ROOT"
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 MONO_IOMAP=all

need_packages() {
  local missing=()
  command -v mono >/dev/null && [ -f /usr/lib/mono/4.5/System.Windows.Forms.dll ] && [ -d /usr/lib/mono/4.5/Facades ] || missing+=(mono-complete)
  command -v xvfb-run >/dev/null || missing+=(xvfb)
  command -v xauth >/dev/null || missing+=(xauth)
  if [ ${#missing[@]} -gt 0 ]; then
    export DEBIAN_FRONTEND=noninteractive
    apt-get update -qq && apt-get install -y -qq "${missing[@]}" >/dev/null
  fi
}

build() {
  dotnet build tests/TALRAZO.Tests.vbproj -nologo -v q -c Debug
}

run_tests() {
  local runner out
  runner=$(ls "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
  out=$(mktemp)
  set +e
  xvfb-run -a mono "$runner" tests/bin/Debug/net48/TALRAZO.Tests.dll -noshadow "$@" 2>&1 | tee "$out"
  local rc=${PIPESTATUS[0]}
  set -e
  # The plain closing line: N passed, N failed.
  sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" | tail -1 |
    awk '{print "tests: " ($1-$2-$3-$4) " passed, " ($2+$3) " failed, " $4 " skipped"}'
  rm -f "$out"
  return "$rc"
}

start() {
  dotnet build src/TALRAZO.vbproj -nologo -v q -c Debug
  cd "$ROOT"
  if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/TALRAZO.exe
  else
    xvfb-run -a mono src/bin/Debug/net48/TALRAZO.exe
  fi
}

case "${1:-}" in
  test) shift; need_packages; build; run_tests "$@" ;;
  start) need_packages; start ;;
  *) echo "usage: bash talrazo.sh test|start" >&2; exit 2 ;;
esac
