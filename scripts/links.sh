#!/usr/bin/env bash
# Mono's libgdiplus opens "…/net48\skin\logo.png" (Application.StartupPath & "\skin\logo.png") as one file name:
# beside the output folder DIR, each image under DIR gets a link named "<DIR's name>\<its path, with \>".
d=$(cd "$1" && pwd); p=$(dirname "$d"); n=$(basename "$d")
(cd "$d" && find . -type f \( -name '*.png' -o -name '*.jpg' -o -name '*.ico' \)) | while read -r f; do
  f=${f#./}; ln -sfn "$n/$f" "$p/$n\\${f//\//\\}"
done
