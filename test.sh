#!/usr/bin/env bash
# Builds the whole solution, then runs the NUnit tests under Mono.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build salonpilot.slnx -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
# no-gdb-backtrace: a native crash ends the runner at once instead of hanging in Mono's crash reporter
export MONO_IOMAP=all LANG=de_DE.UTF-8 MONO_DEBUG=no-gdb-backtrace
# a temp folder of the run's own: what the program leaves in the temp folder (letters handed to the desktop) goes with it
export TMPDIR=$(mktemp -d); trap 'rm -rf "$TMPDIR"' EXIT
for try in 1 2; do
  set +e
  xvfb-run -a mono "$runner" tests/bin/Debug/Tests.dll --noresult --labels=Off --workers=1 --timeout=60000 "$@" 2>&1 | tee /tmp/nunit-output.txt
  rc=$?
  set -e
  # libgdiplus under Mono now and then aborts in its font code (double free); such a run is repeated once
  grep -qE 'Got a SIG|double free|free\(\)' /tmp/nunit-output.txt || break
done
exit $rc
