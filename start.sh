#!/usr/bin/env bash
# Builds the program and starts it from its output folder, where its images/ folder is.
set -e
cd "$(dirname "$0")"
bash prepare.sh
dotnet build src -c Release -v quiet -nologo
cd src/bin/Release/net48
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono ZalviRel.exe; else exec xvfb-run -a mono ZalviRel.exe; fi
