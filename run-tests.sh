#!/usr/bin/env bash
# Builds both monitors and their tests, and runs the tests under Mono on an X display
# (Xvfb where there is none) with a window manager, as the programs run.
set -u
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$0" "$@"
fi
openbox >/dev/null 2>&1 &
wm=$!
trap 'kill $wm 2>/dev/null' EXIT
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
status=0
log=$(mktemp)
for part in 001_WindowsApplication1 002_WindowsApplication1; do
  dotnet build "$part/tests" -nologo -v q || { status=1; continue; }
  (cd "$part/tests/bin/Debug/net48" &&
    MONO_IOMAP=all LD_PRELOAD="$OLDPWD/stubs/ptyshim.so" mono "$runner" WindowsApplication1.Tests.dll -noappdomain) | tee -a "$log"
  [ "${PIPESTATUS[0]}" -eq 0 ] || status=1
done
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  awk '{ t += $1; f += $2 + $3; s += $4 } END { printf "tests: %d passed, %d failed, %d skipped\n", t - f - s, f, s }'
rm -f "$log"
exit $status
