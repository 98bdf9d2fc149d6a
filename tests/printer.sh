#!/usr/bin/env bash
# The printer of this machine: Debian's CUPS with its PDF printer (cups-pdf) stands in for a real one.
# Installs CUPS, cups-pdf and poppler-utils (pdftotext) if missing, starts cupsd if it is not running,
# adds the queue "PDF" and makes it the default printer. Prints the folder where printed pages land as PDF
# files (cups-pdf's "Out ${HOME}/PDF" of the printing user) as its last line.
set -euo pipefail
export LC_ALL=C  # lpstat answers in English
if ! command -v cupsd >/dev/null || ! command -v pdftotext >/dev/null || [ ! -x /usr/lib/cups/backend/cups-pdf ]; then
  export DEBIAN_FRONTEND=noninteractive
  apt-get install -y -qq cups cups-client cups-pdf poppler-utils >/dev/null 2>&1 ||
    { apt-get update -qq >/dev/null && apt-get install -y -qq cups cups-client cups-pdf poppler-utils >/dev/null; }
fi
running() { [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ]; }
if ! running; then
  mkdir -p /run/cups /var/cache/cups
  cupsd
  for _ in $(seq 50); do running && break; sleep 0.2; done
fi
if ! lpstat -v PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
fi
lpadmin -d PDF
out="$(getent passwd "$(id -un)" | cut -d: -f6)/PDF"
mkdir -p "$out"
echo "$out"
