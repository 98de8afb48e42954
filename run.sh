#!/bin/sh
# ./run.sh test    installs what is missing, builds, and runs the tests
# ./run.sh start   installs what is missing, builds, and starts WelvoTo
# Both start the stand-in platform API and the PDF printer first; without a DISPLAY they run under xvfb-run.
set -e
cd "$(dirname "$0")"
SUDO=$([ "$(id -u)" = 0 ] || echo sudo)

missing=""
for package in mono-complete xvfb xauth libx11-dev cups printer-driver-cups-pdf; do
    dpkg -s "$package" >/dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
    $SUDO apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq $missing
fi

# A scheduler that is still going away is waited for, then started again.
for try in $(seq 40); do
    [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ] && break
    pgrep -x cupsd >/dev/null || $SUDO cupsd
    sleep 0.5
done
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
$SUDO lpadmin -d PDF

python3 stubs/api.py &
api=$!
trap 'kill $api 2>/dev/null' EXIT
sleep 1

dotnet build tests/WelvoTo.Tests.vbproj -v q -nologo
export MONO_IOMAP=all
[ -n "$DISPLAY" ] || gui="xvfb-run -a"

case "$1" in
    test)
        # The tests sign in, log out and save settings: they get a home of their own.
        # NuGet names its packages folder itself: HOME may be unset, as it is under CI.
        packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
        runner="${packages%/}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
        HOME=$(mktemp -d) $gui mono "$runner" tests/bin/Debug/net48/WelvoTo.Tests.dll -noshadow ;;
    start)
        $gui mono src/bin/Debug/net48/WelvoTo.exe ;;
    *)
        echo "usage: ./run.sh test | start" >&2; exit 2 ;;
esac
