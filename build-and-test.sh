#!/usr/bin/env bash
# Builds every project and runs every test assembly with xunit's console runner under Mono, inside Xvfb.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build Projects.sln
shopt -s nullglob
# The client's Windows authentication (gss-ntlmssp) takes its user from this file; the SQL Server stand-in checks none.
export NTLM_USER_FILE="$PWD/stubs/SqlServer/ntlm-user.txt"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
MONO_IOMAP=all timeout 1800 xvfb-run -a mono "$runner" */tests/bin/Debug/net48/*.Tests.exe */tests/bin/Debug/net48/*.Tests.dll | tee test-output.txt
awk '/ Total: / && !/GRAND/ { gsub(/,/, ""); t += $3; e += $5; f += $7; s += $9 }
     END { printf "tests: %d passed, %d failed, %d skipped\n", t - e - f - s, e + f, s; exit (t == 0 || e + f > 0) }' test-output.txt
