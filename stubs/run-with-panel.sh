#!/bin/sh
# Starts, in the working directory given (default: the program's folder, as in the README's start), a socat pseudo-terminal pair whose
# near end is linked as COM<port> (for the program) and far end as PANEL<port>, the panel stand-in on
# PANEL<port> (state in panel-state.txt, events from panel-events.txt, both in that directory) and the
# program. Needs an X display: xvfb-run stubs/run-with-panel.sh, or DISPLAY set.
# Usage: stubs/run-with-panel.sh [port, default 5] [working directory]
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
port=${1:-5}
panel=$stubs/PanelDevice/bin/Debug/net48/PanelDevice.exe
program=$stubs/../src/bin/Debug/net48/EllaRix.exe
[ -f "$panel" ] || dotnet build "$stubs/PanelDevice" -v q
[ -f "$program" ] || dotnet build "$stubs/../src" -v q
cd "${2:-$(dirname "$program")}"
rm -f "COM$port" "PANEL$port"
socat "pty,link=COM$port,raw,echo=0" "pty,link=PANEL$port,raw,echo=0" &
socat_pid=$!
while [ ! -e "COM$port" ] || [ ! -e "PANEL$port" ]; do sleep 0.1; done
mono "$panel" "PANEL$port" panel-state.txt panel-events.txt &
panel_pid=$!
trap 'kill $panel_pid $socat_pid 2>/dev/null' EXIT
trap 'exit 1' INT TERM
echo "socat $socat_pid, panel $panel_pid on COM$port in $(pwd)"
MONO_IOMAP=all mono "$program"
