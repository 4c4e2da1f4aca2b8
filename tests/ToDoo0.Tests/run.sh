#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb, a Japanese font, xdotool), builds the program, its plug-in contract,
# the example plug-in and the tests, and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/../.."
need=""
for p in mono-complete xvfb xauth fonts-droid-fallback xdotool; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
dotnet build tests/ToDoo0.Tests/ToDoo0.Tests.vbproj
cd tests/ToDoo0.Tests/bin/Debug/net48
# MyDocuments is $HOME under Mono: the first-run settings make their folder in a home of the run's own.
export MONO_IOMAP=all LANG=ja_JP.UTF-8 HOME="$(mktemp -d)"
timeout 1800 xvfb-run -a mono xunit.console.exe ToDoo0.Tests.dll -parallel none
