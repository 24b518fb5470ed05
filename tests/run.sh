#!/usr/bin/env bash
# Builds IxdeDex and its tests, and runs them under Mono and Xvfb against the stand-ins that
# stubs/start.sh starts.
set -eu
cd "$(dirname "$0")"
dotnet build Tests.vbproj
paquetes=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cd bin/Debug/net48
MONO_IOMAP=all xvfb-run -a mono "$paquetes/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" Tests.dll --noresult
