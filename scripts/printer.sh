#!/usr/bin/env bash
# Starts CUPS and adds the queue "PDF" (cups-pdf), which writes each print job as a PDF under
# ~/PDF. The programs print to the printer names kept in their settings (POSPrinterName,
# WSPrinterName); point those at "PDF".
set -euo pipefail
running() { lpstat -r 2>/dev/null | grep -q "is running"; }
if ! running; then
    /usr/sbin/cupsd
    for _ in $(seq 1 50); do running && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
echo "printer PDF ready"
