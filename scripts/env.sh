#!/usr/bin/env bash
# Sourced by scripts/test.sh and scripts/start.sh: what the program needs around it on this machine.
#  - an X display (Xvfb on :99 unless DISPLAY is set), larger than the 1920×1200 the forms are designed
#    for, as dialogs without an owner open at the default place (22,22), and the font sizes that keep
#    the forms their designed size (scripts/fonts.conf),
#  - time zone names: the code asks for the Windows id "Eastern Standard Time", so TZDIR points at a
#    copy of the zone folder where that name links to America/Toronto,
#  - the receipt printer: a CUPS-PDF queue named Norrolio (the printer name of the start-up rows),
#    which writes each printed receipt as a PDF into the folder of its configuration ($NORROLIO_PDF_DIR;
#    $NORROLIO_RUN_DIR/pdf when the queue is made here),
#  - MariaDB with the schema and start-up rows (scripts/db.sh).
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
export NORROLIO_RUN_DIR="${NORROLIO_RUN_DIR:-/tmp/norrolio-run}"
export MONO_IOMAP=all
export FONTCONFIG_FILE="$ROOT/scripts/fonts.conf"
mkdir -p "$NORROLIO_RUN_DIR/qr" "$NORROLIO_RUN_DIR/pdf"

if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  if ! xdpyinfo -display :99 >/dev/null 2>&1; then
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 2560x1440x24 >/dev/null 2>&1 & }
    # The first start on a new machine takes a while: wait until the display answers (at most 60 s).
    for i in $(seq 1 120); do xdpyinfo -display :99 >/dev/null 2>&1 && break; sleep 0.5; done
  fi
fi

TZ_COPY="$NORROLIO_RUN_DIR/zoneinfo"
if [ ! -e "$TZ_COPY/Eastern Standard Time" ]; then
  mkdir -p "$TZ_COPY"
  for f in /usr/share/zoneinfo/*; do ln -sfn "$f" "$TZ_COPY/$(basename "$f")"; done
  ln -sfn /usr/share/zoneinfo/America/Toronto "$TZ_COPY/Eastern Standard Time"
fi
export TZDIR="$TZ_COPY"

if ! lpstat -p Norrolio >/dev/null 2>&1; then
  sed -i "s#^Out .*#Out $NORROLIO_RUN_DIR/pdf#; s#^\#\?AnonDirName .*#AnonDirName $NORROLIO_RUN_DIR/pdf#" /etc/cups/cups-pdf.conf
  pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
  for i in $(seq 1 60); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
  lpadmin -p Norrolio -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d Norrolio
fi

export NORROLIO_PDF_DIR="$(sed -n 's/^Out //p' /etc/cups/cups-pdf.conf)"

bash "$ROOT/scripts/db.sh" start >/dev/null
