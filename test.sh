#!/usr/bin/env bash
# The test command: builds every project that compiles (the projects listed in ci.slnf), prepares
# what the tests need (MariaDB with schema and seed, an X display), runs every test project under
# Mono with xunit.runner.console and ends with one line "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build ci.slnf -nologo -v:q -clp:ErrorsOnly || { echo "build failed"; echo "0 passed, 1 failed"; exit 1; }
[ -f TelsaTraDAL/db/setup.sh ] && grep -q TelsaTraDAL ci.slnf && { bash TelsaTraDAL/db/setup.sh || exit 1; }
if [ -z "${DISPLAY:-}" ] && command -v Xvfb >/dev/null; then
  Xvfb :97 -nolock -screen 0 1280x1024x24 >/dev/null 2>&1 & export DISPLAY=:97; sleep 1
fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
passed=0; failed=0; rc=0
for proj in $(grep -o 'tests/[^"]*\.vbproj' ci.slnf); do
  name=$(basename "$proj" .vbproj)
  dll=$(find "$(dirname "$proj")/bin" -name "$name.dll" | head -1)
  xml=$(mktemp)
  # The results file is written once every test has run; a runner that then does not exit (a thread of the
  # program's application domain still waiting) is stopped after a few seconds. The counts come from that file.
  timeout 2400 mono "$runner" "$dll" -noshadow -xml "$xml" & pid=$!
  while kill -0 "$pid" 2>/dev/null; do
    if [ -s "$xml" ]; then sleep 5; kill "$pid" 2>/dev/null; break; fi
    sleep 2
  done
  wait "$pid" 2>/dev/null
  read -r t f e < <(python3 -c "import sys,xml.etree.ElementTree as E;a=E.parse(sys.argv[1]).getroot().find('assembly');print(a.get('total'),a.get('failed'),a.get('errors'))" "$xml" 2>/dev/null || echo "0 1 0")
  passed=$((passed + t - f - e)); failed=$((failed + f + e)); rm -f "$xml"
done
[ "$failed" -eq 0 ] || rc=1
echo "$passed passed, $failed failed"
exit $rc
