#!/bin/sh
# helpviewer.sh - a stand-in for the CHM help viewer, which these machines lack (the help file is
# not in the source either). Mono's Help.ShowHelp runs the program named by MONO_HELP_VIEWER with
# one argument, "FILE::/TOPIC"; this records it, one line a call, in $HELP_VIEWER_LOG (default:
# /tmp/galdevan-help.log) and says so on stderr.
echo "$*" >> "${HELP_VIEWER_LOG:-/tmp/galdevan-help.log}"
echo "helpviewer: $*" >&2
