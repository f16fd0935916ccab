#!/usr/bin/env bash
# Stand-in for Windows: lays out, in folder DIR, the user profile and the registry values that a
# Windows machine always has and the program reads, so that it runs under Mono with HOME=DIR.
#   bash stubs/windows-profile.sh DIR
# Writes the profile's section folders, a blank wallpaper in Themes, HKEY_CURRENT_USER\Control
# Panel\Desktop WallPaper (Mono keeps HKCU under DIR/.mono/registry) and HKEY_LOCAL_MACHINE\Software\
# Microsoft\Windows NT\CurrentVersion CurrentBuildNumber, a Windows 10 build (under /etc/mono/registry).
set -e
[ -n "$1" ] || { echo "usage: $0 DIR" >&2; exit 2; }
mkdir -p "$1"
dir=$(cd "$1" && pwd)
themes="$dir/AppData/Roaming/Microsoft/Windows/Themes"
mkdir -p "$dir"/{Documents,Pictures,Music,Videos,Downloads,Desktop} "$themes"
: > "$themes/TranscodedWallpaper"

# value KEYFOLDER NAME DATA: one string value in Mono's values.xml form.
value() {
    mkdir -p "$1"
    printf '<values>\n<value name="%s"\ntype="string">%s</value>\n</values>\n' "$2" "$3" > "$1/values.xml"
}
value "$dir/.mono/registry/CurrentUser/control panel/desktop" WallPaper "$themes/TranscodedWallpaper"
value "/etc/mono/registry/LocalMachine/software/microsoft/windows nt/currentversion" CurrentBuildNumber 19045
