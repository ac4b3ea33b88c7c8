#!/usr/bin/env bash
# Starts SNMPTroubleShooter on this machine against the stand-ins in stubs/ (see README): a fresh
# copy of the seeded computer's registry, its C: drive, the vendor's web server, and explorer.exe on
# PATH.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
registry=$(mktemp -d)
cp -r "$here/stubs/registry/." "$registry/"
echo "registry copy: $registry"
python3 "$here/stubs/webserver.py" 8808 &
server=$!
trap 'kill $server' EXIT
MONO_REGISTRY_PATH="$registry" REMOTE_C_DRIVE="$here/stubs/drive-c" MONO_IOMAP=all http_proxy=http://127.0.0.1:8808 PATH="$here/stubs:$PATH" \
    mono "$here/src/bin/Debug/net48/SNMPTroubleShooter.exe"
