#!/usr/bin/env bash
# Installs everything that the build, the tests and the program need (Debian's packages, the npm
# word list, NuGet through the build), builds Motamo and runs all tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
packages="mono-complete xvfb xauth sqlite3 fp-utils cups printer-driver-cups-pdf poppler-utils
  xchm xdg-utils fonts-urw-base35"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
npm ci --no-audit --no-fund
bash printer.sh
dotnet build tests/Motamo.Tests.vbproj
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
# The tests keep their settings (Mono's registry, under $HOME/.mono) and unlock file apart from the
# user's own. cups-pdf prints to the user's home in the password database, which $HOME/PDF points at.
pdf="$(getent passwd "$(id -u)" | cut -d: -f6)/PDF"
mkdir -p "$pdf"
export MONO_IOMAP=all HOME="$(mktemp -d)" XDG_CONFIG_HOME="$(mktemp -d)"
ln -s "$pdf" "$HOME/PDF"
status=0
xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" tests/bin/Debug/net48/Motamo.Tests.dll \
  --noresult --workers=1 | tee /tmp/motamo-tests.log || status=$?
sed -n 's/^ *Test Count: .*Passed: \([0-9]*\), Failed: \([0-9]*\),.*/tests: \1 passed, \2 failed/p' /tmp/motamo-tests.log
exit $status
