#!/usr/bin/env bash
# Installs what the program needs on Debian (Mono, libgdiplus, Xvfb, openbox), builds the stand-ins
# of stubs/ into stubs/out (the Windows DLL functions and the placeholder fonts) and installs the
# fonts in the user's font folder, as the program asks its users to do.
set -e
cd "$(dirname "$0")"
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libgdiplus libfontconfig-dev gcc xvfb openbox fonts-dejavu-core python3-fonttools"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $packages
fi
mkdir -p out ~/.local/share/fonts
gcc -shared -fPIC -o out/libwinapi.so winapi.c -lfontconfig
/usr/bin/python3 makefonts.py out
cp out/*.ttf ~/.local/share/fonts/
fc-cache -f ~/.local/share/fonts
