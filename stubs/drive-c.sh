#!/bin/sh
# Drive stand-in: lays out a working folder in which the installer and CWBoardGALVOVIK find
# what Windows gives them on drive C:. Under Mono on Linux a path such as C:\KKCW\KKDATA.txt is
# ONE file name in the working folder, and the installer's "<current folder>\<file>" is a file
# in the PARENT of the working folder.
#
#   drive-c.sh WORKDIR [BUILD]           the installer's seven source files beside WORKDIR, the
#                                        installer in WORKDIR; then run the installer there
#   drive-c.sh --direct WORKDIR [BUILD]  lays down C:\KKCW in WORKDIR directly, without the installer
#
# BUILD is the main program's build output (default: its Debug build). In both modes WORKDIR
# gets libuser32.so (the user32 stand-in), the folder C:\TUSBSSW (the TUSB driver is
# installed) and the lower-case spellings c:\KKCW\... that the program uses, linked to the
# C:\KKCW\... files.
set -e
here=$(cd "$(dirname "$0")" && pwd)
direct=
if [ "$1" = "--direct" ]; then direct=1; shift; fi
work=${1:?usage: drive-c.sh [--direct] WORKDIR [BUILD]}
build=${2:-$here/../001_CWBoardGALVOVIK/src/bin/Debug/net48}
ndp=$here/NDP452-KB2901954-Web/bin/Debug/net48/NDP452-KB2901954-Web.exe
inst=$here/../002_INSTCWBoardGALVOVIK/src/bin/Debug/net48/INST_CWBoardGALVOVIK.exe
files="CWBoardGALVOVIK.exe HOWTOUSEFILE.rtf icocw.ico KKDATA.txt LOGFILE.rtf MEMOFILE.rtf"
mkdir -p "$work"
work=$(cd "$work" && pwd)
cp "$build/libuser32.so" "$work/"
mkdir -p "$work/C:\\TUSBSSW"
if [ -n "$direct" ]; then
    mkdir -p "$work/C:\\KKCW"
    for f in $files; do cp "$build/$f" "$work/C:\\KKCW\\$f"; done
else
    name=$(basename "$work")
    for f in $files; do cp "$build/$f" "$work/../$name\\$f"; done
    cp "$ndp" "$work/../$name\\NDP452-KB2901954-Web.exe"
    cp "$inst" "$work/"
    # Mono's Process.Start looks for C:\KKCW\NDP452-KB2901954-Web.exe as /KKCW/... before it
    # starts the copy the installer makes in the working folder.
    mkdir -p /KKCW && cp "$ndp" /KKCW/
fi
for f in KKDATA.txt LOGFILE.rtf MEMOFILE.rtf HOWTOUSEFILE.rtf icocw.ico; do
    ln -sf "C:\\KKCW\\$f" "$work/c:\\KKCW\\$f"
done
