#!/usr/bin/env bash
# Builds everything and runs the tests under Mono, on a screen (Xvfb when there is no DISPLAY),
# with a new HOME, so that Mono's registry starts empty, and a new TMPDIR, removed afterwards;
# NuGet keeps its usual package folder.
here=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all
export NUGET_PACKAGES=${NUGET_PACKAGES:-$HOME/.nuget/packages}
export HOME=$(mktemp -d)
export TMPDIR=$HOME
trap 'rm -rf "$HOME"' EXIT
if [ -z "$DISPLAY" ]; then
    xvfb-run -a dotnet test "$here/UUTool30.sln" "$@"
else
    dotnet test "$here/UUTool30.sln" "$@"
fi
