#!/usr/bin/env bash
# Builds the program, its tests and the stand-ins (stubs/) into tests/out, then runs the tests with Mono under Xvfb.
# The tests get a home folder of their own: Mono keeps the registry (HKCU) and MyDocuments there.
set -e
cd "$(dirname "$0")/.."
packages=${NUGET_PACKAGES:-$HOME/.nuget/packages}
dotnet build tests -c Release -o tests/out -nologo -v q
bash stubs/install.sh tests/out
export HOME=$(mktemp -d) MONO_IOMAP=all
timeout 900 xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/out/Suite2Try.Tests.dll -parallel none -noshadow
