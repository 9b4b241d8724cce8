#!/usr/bin/env bash
# Starts ZenbeTra: MariaDB on 127.0.0.1 with db/ loaded (once), the program built (once), then the
# program under Mono, on Xvfb when there is no display. Arguments go to the program
# (e.g. /user:ADMIN /pwd:admin123 to skip the login dialog).
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=pt_BR.UTF-8
bash db/start.sh
mariadb -N -e "SELECT 1 FROM zenbetra.sis_usuario LIMIT 1" >/dev/null 2>&1 || bash db/load.sh
exe=src/bin/Debug/net48/ZenbeTra.exe
[ -f "$exe" ] || dotnet build src/ZenbeTra.vbproj -nologo -v:q
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$exe" "$@"
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
fi
