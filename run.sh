#!/usr/bin/env bash
# Builds UPA and runs it on the Windows stand-ins of ../shared/HOST.md (README):
#   ./run.sh start   starts UPA
#   ./run.sh test    builds and runs all the tests
set -eu
root=$(cd "$(dirname "$0")" && pwd)
cd "$root"
mkdir -p build
gcc -shared -fPIC -o build/libuser32.so stubs/win32.c
export PATH="$root/stubs/bin:$PATH"
export LD_LIBRARY_PATH="$root/build${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export MONO_IOMAP=all MONO_EVENTLOG_TYPE="local:$root/stubs/eventlog"
export windir=/usr
export UPA_STUB_LOG="${UPA_STUB_LOG:-$root/build/stub.log}"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
if [ -z "${DISPLAY:-}" ]; then
  rm -f build/display
  Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>build/display 2>/dev/null &
  pids+=($!)
  for _ in $(seq 100); do [ -s build/display ] && break; sleep 0.1; done
  export DISPLAY=":$(cat build/display)"
fi
case "${1:-}" in
  start)
    dotnet build src -nologo -v q > build/build.log || { cat build/build.log; exit 1; }
    python3 -m http.server 8731 --bind 127.0.0.1 --directory stubs/update-server > /dev/null 2>&1 &
    pids+=($!)
    sed -i 's|<value>http[^<]*</value>|<value>http://127.0.0.1:8731/</value>|' src/bin/Debug/net48/UPA.exe.config
    LD_PRELOAD="$root/build/libuser32.so" mono src/bin/Debug/net48/UPA.exe ;;
  test)
    dotnet build tests -nologo -v q > build/build.log || { cat build/build.log; exit 1; }
    runner="$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    export HOME="$(mktemp -d)" UPA_STUB_LOG="$root/build/tests-stub.log"
    rm -f "$UPA_STUB_LOG" build/powercfg-scheme
    status=0
    LD_PRELOAD="$root/build/libuser32.so" mono "$runner" tests/bin/Debug/net48/UPA.Tests.dll -parallel none -noshadow > build/tests.log 2>&1 || status=$?
    grep -A4 "\[FAIL\]" build/tests.log | grep -v "^ *at \|Stack Trace" | head -60 || true
    grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" build/tests.log | tail -1 |
      awk -F'[:,] ' '{ print "xunit: " $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 " skipped" }'
    grep -q "Total: " build/tests.log || { echo "xunit: the run ended before its summary (build/tests.log)"; status=1; }
    exit $status ;;
  *)
    echo "usage: ./run.sh start | test" >&2
    exit 2 ;;
esac
