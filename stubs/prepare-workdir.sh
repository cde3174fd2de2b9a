#!/bin/sh
# Stand-in for Windows' C:\Users folder, where the program keeps its game folder in
# C:\Users\ModControlSettings.txt. Under Mono with MONO_IOMAP=all that name is a relative path:
# reads and writes go to C:/Users/ModControlSettings.txt below the working folder, but File.Exists
# looks for a file literally named "C:\Users\ModControlSettings.txt" (Form1_Load asks for
# "C:\users\..."). This makes the folder C:/Users in the given working folder and, once the file
# is there, two links with those literal names to it, so every call sees the same file. Mono counts
# a link to a missing file as a file, so there are no links while the file is missing: the first
# run then shows its welcome. Run it before each start.
# Usage: stubs/prepare-workdir.sh WORKING-FOLDER
set -e
mkdir -p "$1/C:/Users"
cd "$1"
for name in 'C:\Users\ModControlSettings.txt' 'C:\users\ModControlSettings.txt'; do
    if [ -e C:/Users/ModControlSettings.txt ]; then
        ln -sfn C:/Users/ModControlSettings.txt "$name"
    else
        rm -f "$name"
    fi
done
