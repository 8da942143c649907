#!/usr/bin/env bash
# Starts ThumbPrint on this machine's X display (DISPLAY): installs Mono and the PDF printer
# queue from Debian, builds, and runs the program under Mono.
set -euo pipefail
cd "$(dirname "$0")"

bash .ci/setup
dotnet build src/ThumbPrint.vbproj -c Release
MONO_IOMAP=all exec mono src/bin/Release/net48/ThumbPrint.exe
