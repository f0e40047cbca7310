#!/bin/sh
# Builds the program, the control, the stand-ins and the tests, then runs every test with xunit's
# console runner under Mono and prints "N passed, N failed". The tests open windows: where there is
# no display, run it as  xvfb-run -a -s "-screen 0 1280x1024x24" ./check.sh
set -e
cd "$(dirname "$0")"
dotnet build tests/BelviLor.Tests/BelviLor.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export LANG=en_US.UTF-8 FONTCONFIG_FILE="$PWD/BelviLor/fonts.conf"
log=$(mktemp)
mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/BelviLor.Tests/bin/Debug/net48/BelviLor.Tests.dll -parallel none 2>&1 | tee "$log"
counts=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log")
rm -f "$log"
[ -n "$counts" ] || { echo "the test runner gave no summary"; exit 1; }
set -- $counts
echo "$(($1 - $2 - $3 - $4)) passed, $(($2 + $3)) failed, $4 skipped"
[ $(($2 + $3)) -eq 0 ]
