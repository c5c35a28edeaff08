#!/bin/sh
# Stand-in for the update server, which is static files over HTTP: serves FOLDER, holding
# updversion.txt (a version, no line end) and Updated.exe (a build of "Voice Recognition.exe"),
# on 127.0.0.1:PORT with python3's http.server.
# Usage: serve.sh FOLDER PORT
exec python3 -m http.server --bind 127.0.0.1 --directory "$1" "$2"
