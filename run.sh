#!/usr/bin/env bash
# "bash run.sh test": builds the program, its stand-ins and its tests, and runs the tests.
# "bash run.sh start": builds and starts the program with the stand-ins it needs.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
trap 'pkill -P $$ 2>/dev/null || true' EXIT

wait_port() {
  for _ in $(seq 100); do (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.2; done
  echo "nothing listens on port $1" >&2; return 1
}

start_stubs() {  # $1: a folder for the database file and the scale's input
  mono stubs/SqlServer/bin/Debug/net48/SqlServerStub.exe 14330 "$1/pccount.db" &
  # Lines appended to $SCALE_INPUT reach the scale stand-in's standard input ("gross 1.5", ...).
  export SCALE_INPUT="$1/scale.in"
  touch "$SCALE_INPUT"
  tail -f "$SCALE_INPUT" | mono stubs/Scale/bin/Debug/net48/ScaleStub.exe --gross 1.25 --pmu 2.5 &
  wait_port 14330
  wait_port 2101
}

start_cups() {  # the CUPS PDF queue "PDF" (Debian's cups-pdf) that labels and reports print to
  [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ] || cupsd </dev/null >/dev/null 2>&1
  for _ in $(seq 50); do [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ] && break; sleep 0.2; done
  lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
}

on_display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }

dotnet build stubs/SqlServer -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Scale -nologo -v q -clp:ErrorsOnly
case "${1:-}" in
  test)
    dotnet build tests -nologo -v q -clp:ErrorsOnly
    start_cups
    # The runner sits beside the tests, so that the program finds its files beside the entry assembly.
    cp -n ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
    cp tests/bin/Debug/net48/PCCount.Tests.dll.config tests/bin/Debug/net48/xunit.console.exe.config
    # The tests keep their settings to themselves: user settings under $HOME, global ones beside the exe.
    # The shared settings file names its table after the entry assembly, here the runner.
    sed 's/PCCount/xunit.console/g' src/Settings.config > tests/bin/Debug/net48/Settings.config
    # Mono's native drawing code has been seen to crash now and then: a run that ends without its
    # results is run once more, against fresh stand-ins (the tests expect an empty database).
    for attempt in 1 2; do
      work=$(mktemp -d)
      start_stubs "$work"
      # The spooler stand-in's raw jobs (direct-mode labels) stay with this run.
      export WINSPOOL_SPOOL_DIR="$work/spool"
      (cd tests/bin/Debug/net48 && HOME="$work" MONO_DEBUG=no-gdb-backtrace on_display timeout 1200 mono xunit.console.exe PCCount.Tests.dll -noshadow -parallel none -appdomains denied -xml "$work/results.xml") || true
      [ -f "$work/results.xml" ] && break
      echo "the test run ended without its results; running it again" >&2
      pkill -P $$ || true; wait || true
    done
    # The results file decides: Mono may abort at exit while the program's threads still run.
    python3 - "$work/results.xml" <<'PY'
import sys, xml.etree.ElementTree as E
a = E.parse(sys.argv[1]).getroot().find("assembly")
passed, failed = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", 0))
for t in a.iter("test"):
    if t.get("result") == "Fail": print("failed:", t.get("name"), (t.findtext("failure/message") or "")[:300])
print(f"tests: {passed} passed, {failed} failed")
sys.exit(1 if failed or not passed else 0)
PY
    ;;
  start)
    dotnet build src -nologo -v q -clp:ErrorsOnly
    mkdir -p "${PCCOUNT_DATA:=$HOME/.pccount}"
    start_stubs "$PCCOUNT_DATA"
    start_cups
    on_display mono src/bin/Debug/net48/PCCount.exe
    ;;
  *) echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
