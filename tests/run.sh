#!/bin/sh
# Builds the program and its tests, starts Xvfb and the EPP server stand-in, runs the tests under
# Mono with the user's data folder in a temporary folder, and ends with "N passed, N failed".
cd "$(dirname "$0")/.."
export EPP_PORT=7710 MONO_IOMAP=all XDG_DATA_HOME="$(mktemp -d)"
dotnet build -v q -nologo tests/eppclient4.Tests/eppclient4.Tests.vbproj || exit 1
stubs/eppserver/start.sh $EPP_PORT REG-A:passwordA REG-B:passwordB REG-C:passwordC REG-D:passwordD >/dev/null 2>&1 & SERVER=$!
for i in $(seq 90); do curl -sk "https://localhost:$EPP_PORT/" -d x >/dev/null && break; sleep 1; done
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/eppclient4.Tests/bin/Debug/net48/eppclient4.Tests.dll -noshadow -parallel none > "$XDG_DATA_HOME/xunit.txt" 2>&1
cat "$XDG_DATA_HOME/xunit.txt"
kill $SERVER 2>/dev/null; pkill -f "eppserver.exe $EPP_PORT"
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$XDG_DATA_HOME/xunit.txt" | tail -1 |
  awk '{ print $1 - $3 " passed, " $3 + $2 " failed"; exit ($3 + $2 > 0) } END { if (NR == 0) { print "0 passed, 1 failed"; exit 1 } }'
