#!/usr/bin/env bash
# Builds the program and runs every test under Xvfb with MONO_IOMAP=all and the font stand-in
# (stubs/fonts.conf). The tests run with a scratch HOME, so that the settings they store (Mono keeps
# the registry under ~/.mono) are not the user's; the .NET SDK keeps its own home and package folder.
set -e
cd "$(dirname "$0")"
dotnet build tests/RalleVan.Tests -nologo -v q
export DOTNET_CLI_HOME=${DOTNET_CLI_HOME:-$HOME} NUGET_PACKAGES=${NUGET_PACKAGES:-$HOME/.nuget/packages}
HOME=$(mktemp -d) MONO_IOMAP=all FONTCONFIG_FILE=$PWD/stubs/fonts.conf xvfb-run -a -s "-screen 0 1280x800x24" dotnet test tests/RalleVan.Tests --no-build < /dev/null
