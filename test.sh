#!/usr/bin/env bash
# Builds Reloada with its stand-ins and tests, then runs the tests under Mono on an X display
# (a private Xvfb when DISPLAY is unset), with the German culture and backslash paths the code
# expects, and a fresh configuration folder.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1400x1000x24" bash "$0" "$@"; fi
dotnet build tests/Reloada.Tests/Reloada.Tests.vbproj -nologo -v quiet -clp:ErrorsOnly
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export LANG=de_DE.UTF-8 MONO_IOMAP=all XDG_CONFIG_HOME
XDG_CONFIG_HOME=$(mktemp -d)
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/Reloada.Tests/bin/Debug/net48/Reloada.Tests.dll -parallel none -noshadow "$@"
