#!/usr/bin/env bash
# Stand-in for a Steam install, for the launcher's automatic look-up under Mono. It records FOLDER
# as Steam's InstallPath in Mono's machine registry (MONO_REGISTRY_PATH, else /etc/mono/registry)
# and lays out the game's path beneath it, with CONFIG (or a blank file) as BlackOps.exe.
#   bash stubs/steam/steam.sh FOLDER [CONFIG]     set it up
#   bash stubs/steam/steam.sh remove FOLDER       take both away again
set -eu
key=${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/valve/steam
game="steamapps/common/Call of Duty Black Ops"
if [ "$1" = remove ]; then
  rm -rf "$key" "${2:?FOLDER}/$game"
  exit 0
fi
folder=$(realpath -m "$1")
mkdir -p "$key" "$folder/$game"
printf '<values>\n<value name="InstallPath"\ntype="string">%s</value>\n</values>\n' "$folder" > "$key/values.xml"
if [ -n "${2:-}" ]; then cp "$2" "$folder/$game/BlackOps.exe"; else : > "$folder/$game/BlackOps.exe"; fi
