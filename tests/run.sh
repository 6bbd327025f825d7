#!/usr/bin/env bash
# Installs Mono and Xvfb where they are missing, builds, and runs every test (under Xvfb when there is no display).
set -eu
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb
fi
dotnet build tests -c Release -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
x=""
[ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
$x mono "$runner" tests/bin/Release/net48/GARNOVO.Tests.dll -xml tests/bin/results.xml "$@"
