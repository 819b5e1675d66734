#!/usr/bin/env bash
# Builds every project and runs the tests under Mono: starts Xvfb when DISPLAY is unset and the project's
# MariaDB server (scripts/db.sh, database recreated from db/), creates $HOME/Desktop when missing (Mono's file
# dialogs need it), then nunit3-console on bin/Tests.dll.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
out=${HG_OUT:-$root}
export LANG=es_ES.UTF-8 MONO_IOMAP=all
# Mono's open and save dialogs stop with ".../Desktop does not exist" when the home has no Desktop folder.
mkdir -p "$HOME/Desktop"
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  for i in $(seq 20); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.5; done
fi
HERMES_DB_RESET=${HERMES_DB_RESET:-1} bash scripts/db.sh
dotnet build Hermes.slnx -nologo -v q -clp:ErrorsOnly
runner=$(ls -d ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
cd "$out/bin"
set +e
mono "$runner" Tests.dll --noheader --result=TestResult.xml "$@"
rc=$?
set -e
total=$(grep -o '<test-run [^>]*' TestResult.xml | grep -o ' passed="[0-9]*"\| failed="[0-9]*"' | tr -dc '0-9 \n' | xargs)
echo "$(echo $total | cut -d' ' -f1) passed, $(echo $total | cut -d' ' -f2) failed"
exit $rc
