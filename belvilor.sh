#!/bin/sh
# Starts BelviLor in the current folder, which holds (or will hold) its database, mcdata.mdb.
here=$(cd "$(dirname "$0")" && pwd)
export FONTCONFIG_FILE="$here/002_BelviLor/src/fonts.conf" LANG=en_US.UTF-8
exec mono "$here/002_BelviLor/src/bin/Debug/net48/BelviLor.exe" "$@"
