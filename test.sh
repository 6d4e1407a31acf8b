#!/usr/bin/env bash
# Builds every program, the Windows stand-ins and the tests, then runs all tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q
export PATH="$PWD/stubs/commands:$PATH"
export WINDOWS_COMMANDS_LOG="${WINDOWS_COMMANDS_LOG:-/tmp/windows-commands-tests.log}"
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
set +e
xvfb-run -a mono "$RUNNER" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow | tee /tmp/tests-output.txt
rc=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/tests-output.txt | tail -1 |
  awk '{ printf "%d passed, %d failed, %d skipped\n", $1-$2-$3-$4, $2+$3, $4 }'
exit $rc
