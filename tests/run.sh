#!/usr/bin/env bash
# Builds the whole solution and runs every test assembly under Mono (xunit console runner, inside Xvfb).
# Installs what a fresh machine lacks; starts the SQL Server stand-in (stubs/SqlServer) when it is there.
# Writes the runner's totals to tests/results/summary.txt as "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
root=$(pwd)
need=""
for p in mono-devel libmono-system-data-linq4.0-cil libmono-system-windows-forms4.0-cil xvfb postgresql; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null || exit 1
fi
export MONO_IOMAP=all
dotnet build BankReconciliation.slnx -c Release -nologo -v q || exit 1
mkdir -p tests/results
stop=""
if [ -x stubs/SqlServer/start.sh ]; then
  stubs/SqlServer/start.sh || exit 1
  stop=stubs/SqlServer/stop.sh
fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
dlls=$(ls tests/*/bin/Release/net48/*.Tests.dll)
xvfb-run -a mono "$runner" $dlls -noappdomain -parallel none | tee tests/results/xunit.log
rc=${PIPESTATUS[0]}
[ -n "$stop" ] && $stop
grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' tests/results/xunit.log \
  | awk -F'[:,] *' '{t+=$2; e+=$4; f+=$6; s+=$8} END {print t-f-s " passed, " f+e " failed"}' > tests/results/summary.txt
[ -s tests/results/summary.txt ] || echo "0 passed, 1 failed" > tests/results/summary.txt
cat tests/results/summary.txt
exit $rc
