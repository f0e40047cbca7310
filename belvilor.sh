#!/bin/sh
# Starts BelviLor in the current folder, which holds (or will hold) its database, mcdata.mdb.
here=$(cd "$(dirname "$0")" && pwd)
export FONTCONFIG_FILE="$here/BelviLor/fonts.conf" LANG=en_US.UTF-8
exec mono "$here/BelviLor/bin/Debug/net48/BelviLor.exe" "$@"
