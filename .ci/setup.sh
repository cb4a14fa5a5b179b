#!/usr/bin/env bash
# Installs from Debian's packages what a fresh machine lacks to build, run and test the programs.
need=()
for p in mono-complete xvfb xauth postgresql fonts-dejavu-core socat; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  echo "== installing ${need[*]}"
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null || { echo "apt-get failed"; exit 1; }
fi
