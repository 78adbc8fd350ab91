#!/usr/bin/env bash
# Starts the program: builds it, starts the private MariaDB (scripts/db.sh), writes ip.dll beside the exe when it has none,
# and runs zenvovel.exe under Mono (under xvfb-run when there is no display).
set -e
cd "$(dirname "$0")"
dotnet build src/zenvovel.vbproj -nologo -v q
out=src/bin/Debug/net48
bash scripts/db.sh
bash scripts/links.sh "$out"
[ -f "$out/ip.dll" ] || echo "127.0.0.1;zenvovel;zenvovel;zenvovel;${ZENVOVEL_DB_PORT:-33306}" > "$out/ip.dll"
cd "$out"
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono zenvovel.exe; else exec xvfb-run -a mono zenvovel.exe; fi
