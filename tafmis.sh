#!/bin/bash
# TafMis and Update under Mono: ./tafmis.sh test | avvia | update | standin [port]
set -euo pipefail
cd "$(dirname "$0")"
export LANG=it_IT.UTF-8 MONO_IOMAP=all

installa() {
    if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v mkbundle >/dev/null \
        || ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ] || ! command -v xdg-open >/dev/null; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb cups printer-driver-cups-pdf xdg-utils >/dev/null
    fi
    # A file printer: what TafMis prints lands as a PDF in ~/PDF.
    pgrep -x cupsd >/dev/null || cupsd
    for attesa in $(seq 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
    if ! lpstat -p PDF >/dev/null 2>&1; then
        lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
        lpadmin -d PDF
    fi
}

schermo() {
    if [ -z "${DISPLAY:-}" ]; then
        Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
        export DISPLAY=:99
        sleep 1
    fi
}

# The folders that the shipped Preferenze.tfm names, beside the programs.
cartelle() {
    mkdir -p bin/Archivi/TAF bin/Archivi/Misurate bin/Archivi/Pregeo bin/Esportazioni bin/Monografie
}

case "${1:-}" in
    test)
        installa
        dotnet build tests/Tests.vbproj
        schermo
        # In the runner's own domain: unloading a test domain hangs Mono's timer thread at times.
        cd bin && mono xunit.console.exe Tests.dll -parallel none -noappdomain
        ;;
    avvia)
        installa
        dotnet build TafMis/TafMis.vbproj
        dotnet build Update/Update.vbproj
        cartelle
        schermo
        # Update opens only while a process named TafMis runs: the runtime under that name runs it.
        cp "$(readlink -f "$(command -v mono)")" bin/TafMis
        cd bin && exec ./TafMis TafMis.exe
        ;;
    update)
        schermo
        cd bin && exec mono Update.exe
        ;;
    standin)
        installa
        dotnet build stubs/StandIn/StandIn.vbproj
        cd bin && exec mono StandIn.exe "${2:-8080}" ../stubs/data .
        ;;
    *)
        echo "uso: $0 test | avvia | update | standin [porta]" >&2
        exit 2
        ;;
esac
