#!/usr/bin/env bash
# Installs from Debian what a fresh machine lacks to build and run Merit Keeper under Mono.
set -euo pipefail
need=""
for p in mono-devel libmono-system-windows-forms4.0-cil libmono-system-web4.0-cil libmono-sqlite4.0-cil \
         libgdiplus sqlite3 xvfb xauth; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $need
fi
