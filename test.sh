#!/usr/bin/env bash
# Builds the whole solution, then runs the NUnit tests under Mono.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build salonpilot.slnx -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
export MONO_IOMAP=all
xvfb-run -a mono "$runner" tests/bin/Debug/Tests.dll --noresult --labels=Off --workers=1 --timeout=60000 "$@" | tee /tmp/nunit-output.txt
