#!/usr/bin/env bash
# Builds and starts the supplier's update server stand-in on 127.0.0.1:${1:-8765}, serving the update files in
# stubs/ValnonoServer/updates (made there from sample.sql when the folder has none). Start the program with
#   http_proxy=http://127.0.0.1:8765 MONO_IOMAP=all mono src/bin/Debug/DI.exe
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/ValnonoServer.vbproj" -nologo -v q
mkdir -p "$here/updates"
if ! ls "$here"/updates/IR*.MD_ >/dev/null 2>&1; then
  rm -f "$here/updates/sample.db"
  sqlite3 "$here/updates/sample.db" < "$here/sample.sql"
  mono "$here/bin/Debug/ValnonoServer.exe" pack "$here/updates/sample.db" "$here/updates/IR010001.MD_"
  rm -f "$here/updates/sample.db"
fi
exec mono "$here/bin/Debug/ValnonoServer.exe" "${1:-8765}" "$here/updates"
