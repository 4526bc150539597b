#!/usr/bin/env bash
# Builds everything and runs the tests under Mono, on a screen (Xvfb when there is no DISPLAY),
# with a new HOME so that Mono's registry starts empty; NuGet keeps its usual package folder.
set -e
here=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all
export NUGET_PACKAGES=${NUGET_PACKAGES:-$HOME/.nuget/packages}
export HOME=$(mktemp -d)
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a dotnet test "$here/UUTool30.sln" "$@"
fi
exec dotnet test "$here/UUTool30.sln" "$@"
