#!/usr/bin/env bash
# Stand-in for the five browsers' profile folders, for trying the program under Mono.
# Creates, in the current directory, each folder that frmMain reads when the drive root is ""
# (as under Mono), named exactly as frmMain builds it: the backslashes stay part of one folder
# name. Each holds a small sample bookmarks file; Firefox's Profiles folder holds one profile.
set -eu
user=$(id -un)
home="Documents and Settings\\$user"
mk() { mkdir -p "$1" && printf '%s\n' "$3" > "$1/$2"; }
mk "$home\\Favorites" "Example.url" $'[InternetShortcut]\nURL=http://example.com/'
mk "$home\\Application Data\\Mozilla\\Firefox\\Profiles/a1b2c3d4.default" "bookmarks.html" '<DT><A HREF="http://example.com/">Example</A>'
mk "$home\\Local Settings\\Application Data\\Google\\Chrome\\User Data\\Default" "Bookmarks" '{"roots":{"bookmark_bar":{"children":[{"name":"Example","url":"http://example.com/"}]}}}'
mk "$home\\Application Data\\Opera\\Opera" "bookmarks.adr" $'#URL\n\tNAME=Example\n\tURL=http://example.com/'
for safari in "$home\\Application Data\\Apple Computer\\Safari" "Users\\$user\\AppData\\Roaming\\Apple Computer\\Safari"; do
  mk "$safari" "Bookmarks.plist" '<plist><dict><key>URLString</key><string>http://example.com/</string></dict></plist>'
done
