#!/usr/bin/env bash
# Installs (as root, on a new Debian machine) and starts everything the program and its tests
# need. Idempotent: run it again at any time.
set -eu
here=$(cd "$(dirname "$0")/.." && pwd)

need=()
for p in mono-complete xvfb xauth fonts-ipafont-gothic imagemagick xdg-utils; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

if [ -x "$here/scripts/servers.sh" ]; then
  bash "$here/scripts/servers.sh"
fi
