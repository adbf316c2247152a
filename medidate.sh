#!/usr/bin/env bash
# Baut, testet und startet MediDate unter Mono (siehe README.md).
#   ./medidate.sh test              baut alles und führt alle Tests aus
#   ./medidate.sh start [-m 7]      baut MediDate und startet es mit diesen Argumenten
set -euo pipefail
cd "$(dirname "$0")"
als_root() { if [ "$(id -u)" = 0 ]; then "$@"; else sudo "$@"; fi; }

pakete="mono-complete libgdiplus xvfb cups printer-driver-cups-pdf"
if ! dpkg -s $pakete >/dev/null 2>&1; then
    als_root apt-get update
    als_root env DEBIAN_FRONTEND=noninteractive apt-get install -y $pakete
fi

# Drucker: CUPS mit der cups-pdf-Warteschlange "PDF" als Standarddrucker
laeuft() { lpstat -r 2>/dev/null | grep -q "is running"; }
laeuft || als_root cupsd
for versuch in $(seq 40); do laeuft && break; sleep 0.5; done
if ! lpstat -p PDF >/dev/null 2>&1; then
    als_root lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpstat -d | grep -q ": PDF" || als_root lpadmin -d PDF

# Ohne Bildschirm ein virtueller (Xvfb)
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi
# Lässt die Pfade mit "\" im Code unter Linux gelten
export MONO_IOMAP=all

case "${1:-}" in
    test)
        dotnet test tests/MediDate.Tests ;;
    start)
        shift
        dotnet build src -c Release
        mono src/bin/Release/net48/MediDate.exe "$@" ;;
    *)
        echo "Aufruf: $0 test | start [Argumente]" >&2
        exit 2 ;;
esac
