#!/bin/sh
# Stand-in for the program's update server: serves this folder (Adressbuch/Version.txt) over HTTP
# on 127.0.0.1 with Python's http.server. Point the setting UpdateUrl at
# http://127.0.0.1:PORT/Adressbuch/Version.txt (README). Usage: serve.sh [PORT], default 8765.
cd "$(dirname "$0")" && exec python3 -m http.server --bind 127.0.0.1 "${1:-8765}"
