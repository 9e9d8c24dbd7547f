#!/usr/bin/env bash
# Printing for the program: CUPS from Debian's packages with a cups-pdf queue named PDFCreator
# (the printer FrmFaktorPercent's PDF export prints to) as the default printer, so every print
# (invoice, PDF export, sales chart) leaves a PDF in the printing user's ~/PDF (root: /root/PDF).
# Called by the start script and .ci/run; run it as root. Safe to run again.
set -euo pipefail
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends cups printer-driver-cups-pdf >/dev/null
fi
running() { [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ]; }
if ! running; then
  mkdir -p /run/cups
  /usr/sbin/cupsd
  for _ in $(seq 50); do running && break; sleep 0.2; done
fi
if ! lpstat -p PDFCreator >/dev/null 2>&1; then
  lpadmin -p PDFCreator -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDFCreator
