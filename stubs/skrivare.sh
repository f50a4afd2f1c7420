#!/usr/bin/env bash
# Skrivarens ersättare (stand-in, inte en del av programmet): maskinen har ingen skrivare.
# Startar CUPS och lägger till kön "PDF" (cups-pdf) som standardskrivare; en utskrift blir
# en PDF-fil i ~/PDF för den som skrev ut. Kräver Debians paket cups och printer-driver-cups-pdf.
set -e
# lpstat -r lyckas även när schemaläggaren inte kör: läs vad det skriver.
kor() { LC_ALL=C lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
if ! kor; then
    /usr/sbin/cupsd
    for i in $(seq 1 40); do kor && break; sleep 0.25; done
fi
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
