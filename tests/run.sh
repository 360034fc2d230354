#!/usr/bin/env bash
# Runs the tests: xunit's console runner under Mono, on Xvfb, in a private mount namespace (the
# harness mounts the relay stand-in's pty over /dev/ttyS0) with the pty shim preloaded, a registry
# of its own and the help viewer stand-in (its record: $HOME/help.log). Prints the closing line
# 'N passed, N failed'. Needs root; build first.
set -uo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
runner="$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
home="$(mktemp -d)"
out="$home/xunit.xml"
HOME="$home" MONO_IOMAP=all LD_PRELOAD="$root/stubs/ptyshim.so" \
  MONO_HELP_VIEWER="$root/stubs/helpviewer.sh" HELP_VIEWER_LOG="$home/help.log" \
  unshare -m --propagation private xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$runner" "$root/tests/GaldeVan.Tests/bin/Debug/net48/GaldeVan.Tests.dll" -noshadow -xml "$out" "$@"
rc=$?
python3 - "$out" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
except Exception as e:
    print("0 passed, 1 failed"); print("no test results:", e)
PY
exit $rc
