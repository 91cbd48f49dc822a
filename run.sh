#!/usr/bin/env bash
# "bash run.sh test": builds the program, its stand-ins and its tests, and runs the tests.
# "bash run.sh start": builds and starts the program with the stand-ins it needs.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
pids=()
trap 'for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done' EXIT

wait_port() {
  for _ in $(seq 100); do (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.2; done
  echo "nothing listens on port $1" >&2; return 1
}

start_stubs() {  # $1: the database file of the SQL Server stand-in
  mono stubs/SqlServer/bin/Debug/net48/SqlServerStub.exe 14330 "$1" & pids+=($!)
  wait_port 14330
}

on_display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }

dotnet build stubs/SqlServer -nologo -v q
case "${1:-}" in
  test)
    dotnet build tests -nologo -v q
    work=$(mktemp -d)
    start_stubs "$work/pccount.db"
    # The runner sits beside the tests, so that the program finds its files beside the entry assembly.
    cp -n ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
    cp tests/bin/Debug/net48/PCCount.Tests.dll.config tests/bin/Debug/net48/xunit.console.exe.config
    status=0
    (cd tests/bin/Debug/net48 && on_display mono xunit.console.exe PCCount.Tests.dll -noshadow -parallel none -appdomains denied -xml "$work/results.xml") || status=$?
    python3 - "$work/results.xml" <<'PY'
import sys, xml.etree.ElementTree as E
a = E.parse(sys.argv[1]).getroot().find("assembly")
print(f"tests: {int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
    exit $status
    ;;
  start)
    dotnet build src -nologo -v q
    mkdir -p "${PCCOUNT_DATA:=$HOME/.pccount}"
    start_stubs "$PCCOUNT_DATA/pccount.db"
    on_display mono src/bin/Debug/net48/PCCount.exe
    ;;
  *) echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
