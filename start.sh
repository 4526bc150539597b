#!/usr/bin/env bash
# Builds and starts UUTool30 under Mono; its switches (/team, /edit, /reset) are passed through.
# It runs in drive/, the folder that stands in for the Windows drive: C:\ is drive/C:. The
# Explorer stand-in (stubs/Legacy) is drive/c:/windows/explorer.exe; the file named
# "c:\windows\explorer.exe" in drive/ links to it, and drive/ on PATH lets Shell find it from
# the folder being opened.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src/UUTool30.vbproj" -nologo -v q >/dev/null
dotnet build "$here/stubs/Legacy/Legacy.vbproj" -nologo -v q >/dev/null
mkdir -p "$here/drive/C:" "$here/drive/c:/windows"
cp "$here/stubs/Legacy/bin/Debug/net48/Legacy.exe" "$here/drive/c:/windows/explorer.exe"
chmod +x "$here/drive/c:/windows/explorer.exe"
ln -sfn 'c:/windows/explorer.exe' "$here/drive/c:\windows\explorer.exe"
cd "$here/drive"
export PATH="$here/drive:$PATH"
export MONO_IOMAP=all
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a mono "$here/src/bin/Debug/net48/UUTool30.exe" "$@"
fi
exec mono "$here/src/bin/Debug/net48/UUTool30.exe" "$@"
