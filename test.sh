#!/usr/bin/env bash
# Installs what the build, tests and starts need on a Debian machine (if missing), builds every project
# of BackEnd.sln and runs all tests under Xvfb. Prints "N passed, N failed" at the end.
set -uo pipefail
cd "$(dirname "$0")"
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
/usr/bin/python3 -c "import aiosmtpd" 2>/dev/null || need+=(python3-aiosmtpd)
[ -e /usr/lib/x86_64-linux-gnu/libsqlite3.so.0 ] || need+=(libsqlite3-0)
command -v cupsd >/dev/null || need+=(cups printer-driver-cups-pdf)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null || exit 1
fi
export MONO_IOMAP=all
dotnet build BackEnd.sln -nologo -v q 2>&1 | grep -E "error|Build succeeded|Error\(s\)" | sort -u
[ "${PIPESTATUS[0]}" -eq 0 ] || { echo "build failed"; exit 1; }
out=$(mktemp)
xvfb-run -a dotnet test BackEnd.sln --no-build -nologo 2>&1 | tee "$out"
rc=${PIPESTATUS[0]}
p=$(grep -oE "Passed: +[0-9]+" "$out" | awk '{s+=$2} END {print s+0}'); f=$(grep -oE "Failed: +[0-9]+" "$out" | awk '{s+=$2} END {print s+0}')
echo "${p:-0} passed, ${f:-0} failed"
rm -f "$out"
[ "${p:-0}" -gt 0 ] || exit 1
exit $rc
