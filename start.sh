#!/bin/sh
# Starts T9002 under Mono from its output folder (so docs/ and T9002.xml are found), building it
# first if needed. A file given as the argument is opened (source file or image).
# T9002.ini is kept in the folder that WINDIR names, the user's home when it is unset.
file=${1:+$(realpath "$1")}
cd "$(dirname "$0")/src" && dotnet build -nologo -v q >/dev/null || exit 1
cd bin/Debug/net48 && MONO_IOMAP=all WINDIR="${WINDIR:-$HOME}" exec mono T9002.exe ${file:+"$file"}
