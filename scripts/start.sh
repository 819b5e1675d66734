#!/usr/bin/env bash
# Starts one of the programs (HermesComptable, ActualitzadorVersio, ModificarBd) under Mono:
# the project's MariaDB server (scripts/db.sh), Xvfb when DISPLAY is unset, es_ES culture (dd/MM/yyyy),
# MONO_IOMAP=all, $HOME/Desktop created when missing. Builds first when the program is not built yet.
# Further arguments go to the program.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
prog=${1:-HermesComptable}; shift || true
out=${HG_OUT:-$root}
export LANG=es_ES.UTF-8 MONO_IOMAP=all
# Mono's open and save dialogs stop with ".../Desktop does not exist" when the home has no Desktop folder.
mkdir -p "$HOME/Desktop"
bash "$root/scripts/db.sh"
[ -f "$out/bin/$prog.exe" ] || dotnet build "$root/Hermes.slnx" -nologo -v q -clp:ErrorsOnly
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  for i in $(seq 20); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.5; done
fi
cd "$out/bin"
exec mono "$prog.exe" "$@"
