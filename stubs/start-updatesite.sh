#!/usr/bin/env bash
# Stand-in for the DataLink update site: serves stubs/updatesite on 127.0.0.1 (port $1, default 8765).
# Point the program at it with the setting UpdateLocation = http://127.0.0.1:8765/
exec python3 -m http.server --bind 127.0.0.1 "${1:-8765}" --directory "$(dirname "$0")/updatesite"
