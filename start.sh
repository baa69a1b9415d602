#!/usr/bin/env bash
# Builds vFit (008_vFit) with its parts and stand-ins, then starts it under Mono (needs a display: a desktop or Xvfb).
set -eu
cd "$(dirname "$0")"
dotnet build 008_vFit/src/vFit.vbproj -nologo -v q -clp:ErrorsOnly
# Help.ShowHelp (the exports, the user guide) opens files through MONO_HELP_VIEWER.
export MONO_HELP_VIEWER="${MONO_HELP_VIEWER:-xdg-open}"
cd 008_vFit/src/bin/Debug && MONO_IOMAP=all exec mono vFit.exe
