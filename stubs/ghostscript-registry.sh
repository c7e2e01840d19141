#!/bin/sh
# Stand-in for the Ghostscript installer's registry entry: writes GS_DLL, the path of Debian's
# libgs.so.10, under HKLM\SOFTWARE\GPL Ghostscript\10.00.0 in Mono's registry, where
# FormMain.IsGS reads it.
set -e
dir="/etc/mono/registry/LocalMachine/software/gpl ghostscript/10.00.0"
mkdir -p "$dir"
printf '<values>\n<value name="GS_DLL" type="string">%s</value>\n</values>\n' \
  "/usr/lib/$(uname -m)-linux-gnu/libgs.so.10" > "$dir/values.xml"
