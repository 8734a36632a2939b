#!/usr/bin/env bash
# Builds every part and runs each test project under Mono (MONO_IOMAP=all, an X display in
# DISPLAY, :99 by default). Ends with one line "N passed, N failed" over all test projects.
set -u
cd "$(dirname "$0")"
dotnet build TpTools.slnx -nologo -v q || exit 1
export MONO_IOMAP=all DISPLAY="${DISPLAY:-:99}"
# Mono's file dialog remembers its last folder there and hangs when that folder is gone.
rm -f "$HOME/.mono/mwf_config"
passed=0 failed=0 rc=0
for exe in */test/bin/Debug/*.Tests.exe; do
  out=$(cd "$(dirname "$exe")" && mono "$(basename "$exe")" -noColor -parallelMode none 2>&1)
  code=$?
  echo "$out"
  read -r total errors fails skipped < <(echo "$out" | sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' | tail -1)
  if [ -z "${total:-}" ]; then
    echo "$exe: no test summary (exit $code)"; failed=$((failed + 1)); rc=1; continue
  fi
  passed=$((passed + total - errors - fails - skipped))
  failed=$((failed + errors + fails))
  [ "$code" -eq 0 ] || rc=1
  unset total
done
echo "$passed passed, $failed failed"
exit $rc
