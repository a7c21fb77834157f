#!/usr/bin/env bash
# Starts Merit Keeper under Mono. Installs what the machine lacks and builds; on first use prepares
# the data folder ($MERIT_KEEPER_DATA, by default ~/MeritKeeper) with Merits.mdb made from the
# shipped schema and the user guide, and what a Windows host would have: the registry key an
# installer writes, the C: folder that Mono maps C:\ paths to, and the desktop folder.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
data="${MERIT_KEEPER_DATA:-$HOME/MeritKeeper}"

bash "$here/install-deps.sh"
dotnet build "$here/003_MeritKeeper/src/MeritKeeper.vbproj" -nologo -v q

mkdir -p "$data/C:" "$HOME/Desktop"
[ -f "$data/Merits.mdb" ] || sqlite3 "$data/Merits.mdb" < "$here/003_MeritKeeper/data/Merits.sql"
[ -d "$data/Instructions" ] || cp -r "$here/003_MeritKeeper/data/Instructions" "$data/"

key="/etc/mono/registry/LocalMachine/software/zentador software/merit keeper"
if [ ! -f "$key/values.xml" ]; then
  mkdir -p "$key"
  cat > "$key/values.xml" <<XML
<values><value name="CurrentDirectory" type="string">$data</value><value name="Version" type="string">1.0.0</value></values>
XML
fi

# Mono lists managed processes under the runtime's file name; a copy of the runtime named
# MeritKeeper lets the program's check for a copy already running find it.
out="$here/003_MeritKeeper/src/bin/Debug/net48"
runtime="$(readlink -f "$(command -v mono)")"
[ "$out/MeritKeeper" -nt "$runtime" ] || cp "$runtime" "$out/MeritKeeper"

cd "$data"
MONO_IOMAP=all exec "$out/MeritKeeper" "$out/MeritKeeper.exe"
