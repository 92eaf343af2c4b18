#!/usr/bin/env bash
# Installs what the build and the tests need, builds, and runs the tests under Xvfb.
set -eo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
apt-get update -qq
apt-get install -y -qq mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-sqlite4.0-cil \
    libmono-system-xml-linq4.0-cil libgdiplus sqlite3 xvfb xauth >/dev/null
dotnet build tests -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
timeout 1200 xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/Solution.Tests.dll -noshadow -parallel none | tee /tmp/solution-tests.log
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "$((\1-\2-\3-\4)) passed, $((\2+\3)) failed, \4 skipped"/p' /tmp/solution-tests.log | sh
