#!/usr/bin/env bash
# Builds everything that compiles (SchoolLibrary.slnx) and runs all tests under Mono and Xvfb.
# Needs MariaDB started by scripts/mariadb.sh (the server schema is reloaded here).
set -uo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top"
export MONO_IOMAP=all
dotnet build SchoolLibrary.slnx -c Release -nologo -v q || exit 1
scripts/mariadb.sh reload >/dev/null || exit 1
runner=$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
status=0; passed=0; failed=0
for dll in */tests/bin/Release/net48/*.Tests.dll; do
  [ -f "$dll" ] || continue
  out=$(xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$dll" -parallel none -noshadow 2>&1) || status=1
  echo "$out"
  line=$(echo "$out" | grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" | tail -1)
  [ -n "$line" ] || { status=1; continue; }
  t=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); e=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
  f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/'); s=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] || status=1
exit $status
