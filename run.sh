#!/usr/bin/env bash
# LanraVio: ./run.sh test   installs what is missing, builds and runs all tests
#           ./run.sh start  builds and starts the program (under Xvfb when there is no display)
set -euo pipefail
cd "$(dirname "$0")"

packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth fonts-ipafont-gothic"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  sudo=$([ "$(id -u)" = 0 ] || echo sudo)
  $sudo apt-get update
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y $missing
fi

export MONO_IOMAP=all
case "${1:-}" in
  test)
    out=tests/LanraVio.Tests/bin/Debug/net48
    rm -rf "$out/XMLDB" "$out/_parts"   # the data the tests change is copied afresh
    dotnet build tests/LanraVio.Tests -nologo -v q
    cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"
    cd "$out"
    set +e
    timeout 1200 xvfb-run -a mono xunit.console.exe LanraVio.Tests.dll -parallel none -noshadow | tee xunit.log
    rc=${PIPESTATUS[0]}
    set -e
    tr -d '\r' < xunit.log | sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' |
      while read -r total errors failed skipped; do
        echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
      done
    exit "$rc"
    ;;
  start)
    dotnet build src -nologo -v q
    dotnet build stubs/TextureSite -nologo -v q
    # the texture site's stand-in; the program's downloads reach it through http_proxy
    mono stubs/TextureSite/bin/Debug/net48/TextureSite.exe "${SITE_PORT:-8123}" &
    site=$!
    trap 'kill $site' EXIT
    export http_proxy="http://127.0.0.1:${SITE_PORT:-8123}"
    cd src/bin/Debug/net48
    if [ -z "${DISPLAY:-}" ]; then xvfb-run -a -s "-screen 0 1280x1024x24" mono LanraVio.exe; else mono LanraVio.exe; fi
    ;;
  *) echo "usage: $0 test|start" >&2; exit 2 ;;
esac
