#!/bin/sh
# Stand-in for the watched CRM program, which can't be had here: runs a copy of
# sleep under the name given ($1, such as ACTSage or act!) for $2 seconds.
d=${TMPDIR:-/tmp}/crm-stand-in
mkdir -p "$d" && cp "$(command -v sleep)" "$d/$1" && exec "$d/$1" "$2"
