#!/usr/bin/env bash
# Installs what a new Debian machine lacks, builds, and then runs the tests or starts the program.
#   bash run.sh test     build and run the tests (under Xvfb)
#   bash run.sh start    build and start the program (under Xvfb where there is no DISPLAY)
set -euo pipefail
cd "$(dirname "$0")"
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
export DOTNET_NOLOGO=1 DOTNET_CLI_TELEMETRY_OPTOUT=1

setup() {
    local need=()
    command -v mono >/dev/null || need+=(mono-complete)
    command -v xvfb-run >/dev/null || need+=(xvfb xauth)
    command -v cupsd >/dev/null || need+=(cups)
    [ -e /usr/lib/cups/backend/cups-pdf ] || need+=(printer-driver-cups-pdf)
    command -v pdftotext >/dev/null || need+=(poppler-utils)
    if [ ${#need[@]} -gt 0 ]; then
        $SUDO apt-get update
        $SUDO env DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends "${need[@]}"
    fi
    # The printer: CUPS with cups-pdf as default, which writes each printed page to ~/PDF.
    if ! lpstat -r 2>/dev/null | grep -q "is running"; then
        $SUDO cupsd
        for _ in $(seq 40); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
    fi
    if ! lpstat -d 2>/dev/null | grep -q "^system default destination:"; then
        $SUDO lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
        $SUDO lpadmin -d PDF
    fi
}

case "${1:-}" in
test)
    setup
    dotnet build tests/Konsolenberechnung.Tests -c Release
    runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    cd tests/Konsolenberechnung.Tests/bin/Release/net48
    set +e
    timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" Konsolenberechnung.Tests.dll -parallel none | tee /tmp/konsolenberechnung-tests.log
    status=${PIPESTATUS[0]}
    set -e
    # One closing line: "N passed, N failed".
    sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/konsolenberechnung-tests.log |
        { read -r total errors failed skipped && echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed"; }
    exit "$status"
    ;;
start)
    setup
    dotnet build src -c Release
    cd src/bin/Release/net48
    if [ -n "${DISPLAY:-}" ]; then
        LANG=de_DE.UTF-8 mono Konsolenberechnung.exe
    else
        LANG=de_DE.UTF-8 xvfb-run -a -s "-screen 0 1280x1024x24" mono Konsolenberechnung.exe
    fi
    ;;
*)
    echo "usage: bash run.sh test|start" >&2
    exit 2
    ;;
esac
