#!/usr/bin/env bash
# Builds every program, the Windows stand-ins and the tests, then runs all tests under Xvfb,
# one test class a run, so that each class starts from a fresh program (TsManager's forms and
# timers live for the whole run).
set -uo pipefail
cd "$(dirname "$0")"
# One virtual display for all the runs, where no display is at hand.
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$(basename "$0")" "$@"
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
export PATH="$PWD/stubs/commands:$PATH" WINDIR="$PWD/stubs/Windows"
# The processor and BIOS keys that Windows keeps in its registry, laid from this machine.
mono stubs/WindowsStandIns/bin/Debug/net48/WindowsStandIns.exe hardware || exit 1
export WINDOWS_COMMANDS_LOG="${WINDOWS_COMMANDS_LOG:-/tmp/windows-commands-tests.log}"
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
: > /tmp/tests-output.txt
classes=$(sed -n 's/^Public Class \([A-Za-z0-9]*Tests\)$/\1/p' tests/*.vb)
for class in $classes; do
  # A run that Mono ends with a native crash, before its summary, is run once more.
  for try in 1 2; do
    timeout 600 mono "$RUNNER" tests/bin/Debug/net48/Tests.dll -noshadow -class "Tests.$class" > /tmp/tests-class.txt 2>&1
    grep -v "^ *at " /tmp/tests-class.txt
    grep -q "Total: " /tmp/tests-class.txt && break
  done
  cat /tmp/tests-class.txt >> /tmp/tests-output.txt
done
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/tests-output.txt |
  awk -v runs="$(echo $classes | wc -w)" '{ t += $1; f += $2 + $3; s += $4; n++ }
    END { if (n < runs) { f++; print runs - n " test class run(s) ended without a summary" }
          printf "%d passed, %d failed, %d skipped\n", t - f - s, f, s; exit !(n > 0 && f == 0) }'
