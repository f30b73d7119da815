#!/bin/bash
# Puts the panel stand-ins on serial-port names Mono lists, each one a PanelSim behind socat:
#   /dev/ttyUSB0  GasMonitor
#   /dev/ttyUSB1  Vortex, Modbus address 5
#   /dev/ttyUSB2  Gasmaster II, Modbus address 1 (when the Gasmaster simulator is part of PanelSim)
# Channel levels come from GASMONITOR_LEVELS, VORTEX_LEVELS and GASMASTER_LEVELS (space separated).
# With a command, runs it with the serial shim preloaded and stops the stand-ins when it ends:
#   stubs/start-panels.sh mono PanelsPro/src/bin/Debug/net48/PanelsPro.exe
# Without one, keeps them up until interrupted. It builds nothing: build stubs/PanelSim and
# stubs/libttyshim.so first. /dev/ttyS0 is never touched.
here="$(cd "$(dirname "$0")" && pwd)"
exe="${PANELSIM:-$here/PanelSim/bin/Debug/net48/PanelSim.exe}"
[ -f "$exe" ] || { echo "start-panels: $exe not found (dotnet build stubs/PanelSim)" >&2; exit 1; }

pids=()
stop() { [ ${#pids[@]} -gt 0 ] && kill "${pids[@]}" 2>/dev/null; wait "${pids[@]}" 2>/dev/null; pids=(); }
trap stop EXIT
trap 'exit 130' INT TERM HUP

panel() { # port, PanelSim arguments
	socat PTY,link="$1",raw,echo=0 EXEC:"mono $exe $2" &
	pids+=($!)
}
panel /dev/ttyUSB0 "gasmonitor${GASMONITOR_LEVELS:+ $GASMONITOR_LEVELS}"
panel /dev/ttyUSB1 "vortex 5${VORTEX_LEVELS:+ $VORTEX_LEVELS}"
links=(/dev/ttyUSB0 /dev/ttyUSB1)
if [ -f "$here/PanelSim/GasmasterSim.vb" ]; then
	panel /dev/ttyUSB2 "gasmaster2 1${GASMASTER_LEVELS:+ $GASMASTER_LEVELS}"
	links+=(/dev/ttyUSB2)
fi
for i in $(seq 50); do
	ok=1; for l in "${links[@]}"; do [ -e "$l" ] || ok=0; done
	[ $ok = 1 ] && break
	sleep 0.1
done

if [ $# -eq 0 ]; then
	echo "start-panels: ${links[*]} up; Ctrl-C stops them"
	wait
else
	LD_PRELOAD="$here/libttyshim.so${LD_PRELOAD:+:$LD_PRELOAD}" "$@"
fi
