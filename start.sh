#!/usr/bin/env bash
# Builds the program into run/ and starts it there, under Xvfb when there is no display.
set -e
cd "$(dirname "$0")"
dotnet build src -o run
cd run
# This folder stands for Windows' Program Files folder, where the program keeps its free-trial
# markers. Mono maps the program's backslash paths when it opens a file (MONO_IOMAP) but not in
# File.Exists, which looks for the names as the program spells them: the markers are kept under
# those names, and links in the folder lead the program's writes to them.
mkdir -p "C:/Program Files/xTempFiles"
for n in 1 2; do ln -sfn "../../../C:\\Program Files\\xTempFiles\\MS-VT-00$n.DAT" "C:/Program Files/xTempFiles/MS-VT-00$n.DAT"; done
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono MagnificentSolitaire.exe; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono MagnificentSolitaire.exe
