#!/bin/bash
# Starts the program as a user does, with the stand-ins from stubs/: the local MariaDB holding
# the stand-in rows, a file server for the mod zips and the photo on 127.0.0.1:8765, a game
# folder (/tmp/oemi13-game) holding plugins\Test.dll and upd.exe, and the xdg-open stand-in.
# Without a DISPLAY it starts an Xvfb on :99 with a window manager (openbox), both outliving a
# restart of the program.
set -e
root="$(cd "$(dirname "$0")" && pwd)"
game=/tmp/oemi13-game
server=/tmp/oemi13-server
"$root/db/start.sh"
mariadb < "$root/stubs/rows.sql"
dotnet build "$root/src/OEMI13.vbproj" -o "$game" -nologo -v q
dotnet build "$root/stubs/upd/upd.vbproj" -o "$game" -nologo -v q
touch "$game/plugins\\Test.dll"
sed -i 's#<value>Server=[^<]*</value>#<value>Server=127.0.0.1;User ID=oemi;Password=oemi;Database=oemiserver_base1;</value>#' "$game/OEMI13.exe.config"
mkdir -p "$server"
cp "$root/stubs/foto.png" "$server/"
for mod in "$root"/stubs/mods/*; do
  rm -f "$server/${mod##*/}.zip"
  (cd "$mod" && python3 -m zipfile -c "$server/${mod##*/}.zip" *)
done
if ! pgrep -f "http.server 8765" >/dev/null; then
  python3 -m http.server 8765 --bind 127.0.0.1 --directory "$server" >/dev/null 2>&1 &
fi
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 & sleep 2; }
  pgrep openbox >/dev/null || { openbox >/dev/null 2>&1 & sleep 1; }
fi
cd "$game"
PATH="$root/stubs/bin:$PATH" exec mono OEMI13.exe
