#!/bin/bash
# Builds both programs and the tests, then runs every test under Mono. Needs an X display:
# run it as `xvfb-run -a ./test.sh`.
cd "$(dirname "$0")"
dotnet build SiteNET.slnx -nologo -v q || exit 1
export MONO_IOMAP=all
# The SQL Server stand-in on loopback port 1433, with a fresh data folder, and osql on PATH.
data=$(mktemp -d)
mono stubs/SqlServer/bin/Debug/SqlServer.exe --data "$data" --sa-password SA_PASSWORD_PLACEHOLDER > "$data/server.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
export PATH="$PWD/stubs/osql:$PATH"
# The Windows user the programs sign in as with Windows authentication (read by gss-ntlmssp).
echo "SITE:yonetici:Parola1" > "$data/ntlm-user"
export NTLM_USER_FILE="$data/ntlm-user"
# On once it listens: before that it writes the Express setup key the login looks for.
until grep -q "listening on" "$data/server.log"; do
    kill -0 $server 2>/dev/null || { cat "$data/server.log"; exit 1; }
    sleep 0.5
done
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
mono "$runner" Tests/bin/Debug/Tests.dll -parallel none -noshadow "$@" | tee /tmp/sitenet-tests.log
status=${PIPESTATUS[0]}
summary=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" /tmp/sitenet-tests.log | tail -1)
read total errors failed skipped <<< "$(echo "$summary" | grep -o "[0-9]*" | tr '\n' ' ')"
echo "tests: $((total - errors - failed - skipped)) passed, $((errors + failed)) failed, ${skipped:-0} skipped"
exit $status
