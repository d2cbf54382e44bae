#!/usr/bin/env bash
# Installs what the tests need, builds everything, starts the local mail server (stubs/smtp) and
# runs all tests under Mono, inside Xvfb; the mail server stops after them.
set -euo pipefail
cd "$(dirname "$0")/.."
apt-get update -qq
DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete ca-certificates-mono openssl xvfb xauth >/dev/null
dotnet build tests/FlashPlayer.Tests.vbproj
export MAIL_LOG=$PWD/tests/bin/mail.txt
# The user's settings folder, where the forms save their default folder, is kept apart for the tests.
export XDG_CONFIG_HOME=$PWD/tests/bin/config && mkdir -p "$XDG_CONFIG_HOME"
bash stubs/smtp/start.sh
trap 'kill $(cat stubs/smtp/server.pid)' EXIT
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
status=0
MONO_IOMAP=all xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/FlashPlayer.Tests.dll -parallel none | tee tests/bin/result.txt || status=$?
awk -F'[:,] *' '/Total:/ { print $2 - $4 - $6 " passed, " $4 + $6 " failed" }' tests/bin/result.txt
exit $status
