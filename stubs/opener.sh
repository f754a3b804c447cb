#!/bin/sh
# Desktop opener stand-in for RENDAVIA under Mono (Linux). Not part of the program.
# Linked in stubs/opener-names under the Windows program names the program starts (explorer.exe, cmd, control, notepad ...);
# with stubs/opener-names first on PATH, Mono's Process.Start runs it instead of the Windows tool.
# Each request is appended as one line "<name it was called by> <its arguments>" to the file
# $RENDAVIA_OPENED (default: $HOME/開いた記録.txt), where a test or a person can read it.
echo "$(basename "$0")${*:+ $*}" >> "${RENDAVIA_OPENED:-$HOME/開いた記録.txt}"
