#!/usr/bin/env bash
# Builds everything and runs every test (the README's test command).
set -u
cd "$(dirname "$0")/.."
if [ -f stubs/ttyshim.c ]; then
  gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl || exit 1
fi
dotnet build PanelsPro.sln || exit 1
# The serial tests open pseudo-terminals as serial ports, which Mono can do only with the shim.
LD_PRELOAD="$PWD/stubs/libttyshim.so" xvfb-run -a dotnet test PanelsPro.sln --no-build
