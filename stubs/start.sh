#!/usr/bin/env bash
# start.sh - run GaldeVan against RelaySim, a stand-in for a relay, over a pty pair (no hardware).
#
#   bash stubs/start.sh [mk2200l|x60|x30|x20|x10|x15|elr]      (default mk2200l)
#
# Builds what is missing, then: socat makes a pty pair; RelaySim serves one end; the program's end
# is bind-mounted, in a private mount namespace, over the first serial port Mono lists (/dev/ttyS0
# here), because the program opens the first port SerialPort.GetPortNames() returns. The program
# runs under Mono with the ptyshim.so LD_PRELOAD shim, on the caller's $DISPLAY (e.g. under
# xvfb-run). When it ends, RelaySim and socat are stopped. Needs root (unshare -m, mount --bind).
#
# Environment (all optional):
#   RELAY_LOG      frame log of the stand-in (default: <temp dir>/relay.log, removed at the end)
#   RELAY_RECORDS  record file (default: stubs/RelaySim/records.txt; "" for none)
#   RELAY_OPTS     more stand-in options, e.g. "--fault silent" or "--address 5 --lenient"
#   RELAY_PTY_DIR  where socat's links go (default: a new temp dir)
#   HELP_VIEWER_LOG  where the help viewer stand-in records its calls (default: /tmp/galdevan-help.log)
set -euo pipefail

model="${1:-mk2200l}"
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
root="$(cd "$here/.." && pwd)"
app="$root/src/bin/Debug/net48/GaldeVan.exe"
sim="$here/RelaySim/bin/Debug/net48/RelaySim.exe"
shim="$here/ptyshim.so"

case "$model" in
  x15) app_arg=(X15) ;;
  elr) app_arg=(LanreBex_ELR) ;;
  mk2200l|x60|x30|x20|x10) app_arg=() ;;   # the default X60 sidebar holds MK2200L/X60, X30, X20, X10
  *) echo "start.sh: unknown model '$model' (mk2200l x60 x30 x20 x10 x15 elr)" >&2; exit 2 ;;
esac
[ "$(id -u)" = 0 ] || { echo "start.sh: needs root (unshare -m, mount --bind)" >&2; exit 2; }
[ -n "${DISPLAY:-}" ] || { echo "start.sh: no DISPLAY; run under X or: xvfb-run -a bash $0 $model" >&2; exit 2; }
for tool in mono socat gcc unshare dotnet; do
  command -v "$tool" >/dev/null || { echo "start.sh: $tool is missing (apt-get install -y mono-complete socat xvfb gcc)" >&2; exit 2; }
done

# --- build what is missing ----------------------------------------------------------------------
if [ ! -f "$app" ] || [ ! -f "$sim" ]; then
  if [ -f "$root/GaldeVan.sln" ]; then dotnet build "$root/GaldeVan.sln" -nologo -v q; fi
  [ -f "$app" ] || dotnet build "$root/src/GaldeVan.vbproj" -nologo -v q
  [ -f "$sim" ] || dotnet build "$here/RelaySim/RelaySim.vbproj" -nologo -v q
fi
if [ ! -f "$shim" ] || [ "$here/ptyshim.c" -nt "$shim" ]; then
  gcc -shared -fPIC -o "$shim" "$here/ptyshim.c" -ldl
fi

# --- the serial line ------------------------------------------------------------------------------
# Mono lists /dev/ttyS*, /dev/ttyUSB*, /dev/ttyACM* in directory order; the program takes the first.
port="$(ls -U /dev | grep -E '^tty(S|USB|ACM)' | head -n 1 || true)"
[ -n "$port" ] || { echo "start.sh: no /dev/ttyS*, ttyUSB* or ttyACM* node to cover" >&2; exit 2; }
port="/dev/$port"

tmp="$(mktemp -d /tmp/galdevan.XXXXXX)"
ptydir="${RELAY_PTY_DIR:-$tmp}"
mkdir -p "$ptydir"
log="${RELAY_LOG:-$tmp/relay.log}"
socat_pid="" sim_pid=""
cleanup() {
  [ -n "$sim_pid" ] && kill "$sim_pid" 2>/dev/null || true
  [ -n "$socat_pid" ] && kill "$socat_pid" 2>/dev/null || true
  wait 2>/dev/null || true
  rm -rf "$tmp"
}
trap cleanup EXIT
trap 'exit 130' INT TERM

rm -f "$ptydir/app" "$ptydir/relay"
socat -d -d "pty,raw,echo=0,link=$ptydir/app" "pty,raw,echo=0,link=$ptydir/relay" 2>"$tmp/socat.log" &
socat_pid=$!
for _ in $(seq 50); do [ -e "$ptydir/app" ] && [ -e "$ptydir/relay" ] && break; sleep 0.1; done
[ -e "$ptydir/app" ] || { echo "start.sh: socat made no pty pair:" >&2; cat "$tmp/socat.log" >&2; exit 1; }

records=(--records "${RELAY_RECORDS-$here/RelaySim/records.txt}")
[ -n "${records[1]}" ] || records=()
# shellcheck disable=SC2086
mono "$sim" --port "$ptydir/relay" --model "$model" "${records[@]}" --log "$log" ${RELAY_OPTS:-} &
sim_pid=$!
for _ in $(seq 100); do grep -q '# RelaySim model' "$log" 2>/dev/null && break
  kill -0 "$sim_pid" 2>/dev/null || { echo "start.sh: the relay stand-in did not start" >&2; exit 1; }
  sleep 0.1; done

# --- the program ----------------------------------------------------------------------------------
# Help: Mono's Help.ShowHelp runs MONO_HELP_VIEWER with "FILE::/TOPIC"; the stand-in records it.
export MONO_HELP_VIEWER="${MONO_HELP_VIEWER:-$here/helpviewer.sh}"
export LD_PRELOAD="$shim${LD_PRELOAD:+:$LD_PRELOAD}" MONO_IOMAP=all
cd "$root"
set +e
unshare -m --propagation private sh -c 'mount --bind "$1" "$2" && shift 2 && exec mono "$@"' \
  start.sh "$(readlink -f "$ptydir/app")" "$port" "$app" "${app_arg[@]}"
rc=$?
set -e
exit $rc
