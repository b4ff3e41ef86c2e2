#!/usr/bin/env bash
# Does the calling package's part and no more: starts the program with the 15 positional
# arguments, the action code and that action's extras, then prints Outfile.VB.
# Usage: bash example/run.sh ACTION    (1 describe the problem, 3, 4, 7 or 8; see README.md)
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe=$here/../src/bin/Debug/net48/VBBayesContinuousDiagnosticTest.exe
[ -f "$exe" ] || dotnet build "$here/../src" > /dev/null
work=$(mktemp -d)
echo "$here/data.txt" > "$work/inputs.txt"
echo "$work/results.odc" > "$work/outputs.txt"
case "$1" in
  3) extras=("$work/results.odc" "$work/run.log") ;;
  4) extras=("/usr/lib/R/bin/R" "$work/WinBUGS14/WinBUGS14.exe") ;;
  7) extras=(False "$work/run.log" "$work/results.odc" "$work/log.txt" "$work/prev.txt" False False \
             "$work/roc.png" "$work/roc.txt" "$work/coords.txt" "$work/pv.txt" "$work/lr.txt") ;;
  *) extras=() ;;
esac
MONO_IOMAP=all mono "$exe" ExamplePkg 1.0 http://localhost/ "$work/changelog.html" "$work/donotask.txt" \
  "$work/inputs.txt" "$work/outputs.txt" "$work/manual.pdf" "$work/install.pdf" "$work/tests.txt" \
  "$work/diseases.txt" "$work/conttests.txt" "$work/out.txt" False "$work" "$1" "${extras[@]}"
[ -f "$work/out.txt" ] && cat "$work/out.txt"
exit 0
