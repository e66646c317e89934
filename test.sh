#!/usr/bin/env bash
# Installs what TypeMate needs on Debian, builds it with its tests, and runs the tests under Mono
# and Xvfb. Exits non-zero when a test fails.
set -euo pipefail
cd "$(dirname "$0")"
sudo=""
[ "$(id -u)" = 0 ] || sudo=sudo
export DEBIAN_FRONTEND=noninteractive
$sudo apt-get update
$sudo apt-get install -y mono-devel libmono-system-windows-forms4.0-cil libmono-sqlite4.0-cil libsqlite3-0 xvfb xauth
dotnet build tests/TypeMate.Tests/TypeMate.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The tests keep their settings and database in a home folder of their own.
home=$(mktemp -d)
HOME="$home" xvfb-run -a mono "$runner" tests/TypeMate.Tests/bin/Debug/net48/TypeMate.Tests.dll -parallel none -noappdomain | tee "$home/results"
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$home/results" | tr -d , |
  awk '{print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed"}'
