#!/usr/bin/env bash
# Builds jalveNex with its stand-ins and tests, starts the MariaDB stand-in and runs the tests under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")/.."
rm -f /tmp/jalvenex-tests.summary
bash stubs/mariadb/start.sh || exit 1
dotnet build jalveNex.slnx -nologo -v q || exit 1
out=tests/jalveNex.Tests/bin/Debug/net48
export LANG=ko_KR.UTF-8 MONO_IOMAP=all FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf" SPREAD_PRINT_DIR="$PWD/$out/printout"
xvfb-run -a mono "$out/xunit.console.exe" "$out/jalveNex.Tests.dll" -noshadow -appdomains denied -parallel none -verbose 2>&1 | tee /tmp/jalvenex-tests.log
rc=${PIPESTATUS[0]}
summary=$(grep -E '^=== TEST EXECUTION SUMMARY ===' -A5 /tmp/jalvenex-tests.log | grep -E 'Total: ' | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
[ -n "$summary" ] || { total=0; failed=1; }
echo "$((total - failed)) passed, $failed failed" | tee /tmp/jalvenex-tests.summary
exit $rc
