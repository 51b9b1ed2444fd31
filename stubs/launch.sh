#!/bin/bash
# Starts the launcher here: builds it, starts the update-server stand-in unless one answers,
# points the two update bases of the built Launcher.exe.config at it and runs Launcher.exe under
# Mono with the kernel32 and Explorer stand-ins. DISPLAY names the X display (else :99).
set -e
cd "$(dirname "$0")/.."
port=${UPDATE_SERVER_PORT:-8765}
out=src/bin/Debug/net48
dotnet build src -nologo -v q
if ! curl -sf "http://127.0.0.1:$port/PRD/fileVersion.inf" >/dev/null; then
    python3 stubs/update-server.py "$port" &
    until curl -sf "http://127.0.0.1:$port/PRD/fileVersion.inf" >/dev/null; do sleep 1; done
fi
sed -i "s#<value>[^<]*\(PRD\|DEV\)/[^<]*</value>#<value>http://127.0.0.1:$port/\1/</value>#" $out/Launcher.exe.config
DISPLAY=${DISPLAY:-:99} PATH="$PWD/stubs:$PATH" LD_LIBRARY_PATH="$PWD/$out" MONO_IOMAP=all exec mono $out/Launcher.exe
