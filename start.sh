#!/usr/bin/env bash
# Builds vFit (008_vFit) with its parts and stand-ins, then starts it under Mono (needs a display: a desktop or Xvfb).
set -eu
cd "$(dirname "$0")"
dotnet build 008_vFit/src/vFit.vbproj -nologo -v q -clp:ErrorsOnly
cd 008_vFit/src/bin/Debug && MONO_IOMAP=all exec mono vFit.exe
