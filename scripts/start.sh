#!/usr/bin/env bash
# Starts the program with its stand-ins: MariaDB with the schema and start-up rows (loaded the first
# time), the back-office stand-in on 127.0.0.1:8077, the CUPS-PDF receipt printer, then Norrolio.
set -uo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
source "$ROOT/scripts/env.sh"
mariadb --no-defaults -h127.0.0.1 -P"${NORROLIO_DB_PORT:-3307}" -unorrolio -pnorrolio norrolio -e "select 1 from pos_cashiers" >/dev/null 2>&1 || bash "$ROOT/scripts/db.sh" load >/dev/null
dotnet build "$ROOT/src/Norrolio.vbproj" -nologo -v q 2>&1 | grep -E " error " | sort -u
dotnet build "$ROOT/stubs/BackOffice/BackOffice.vbproj" -nologo -v q 2>&1 | grep -E " error " | sort -u
DATA="$NORROLIO_RUN_DIR/backoffice"
mkdir -p "$DATA"
[ -f "$DATA/data.json" ] || cp "$ROOT/stubs/BackOffice/data.json" "$DATA/data.json"
if ! curl -s -o /dev/null "http://127.0.0.1:${NORROLIO_BO_PORT:-8077}/photos/x"; then
  mono "$ROOT/stubs/BackOffice/bin/Debug/net48/BackOffice.exe" "${NORROLIO_BO_PORT:-8077}" "$DATA/data.json" "$DATA/photos" >"$NORROLIO_RUN_DIR/backoffice.log" 2>&1 &
  sleep 2
fi
echo "back office data file: $DATA/data.json; printed receipts: $NORROLIO_PDF_DIR"
cd "$ROOT/src/bin/Debug/net48" && exec mono Norrolio.exe
