#!/usr/bin/env bash
# Starts one of the four programs under Mono from the data folder (default ./data), as DESIGN.md's
# "Paths" describes: the programs open C:\DraraFen\… as files of that literal name in the working folder.
#   ./start.sh DraraFen|MelvaNex|DranoRen|RPShutDown [DATA_DIR]
#   ./start.sh prepare [DATA_DIR]     (lays out and prepares the folder, starts nothing)
# It builds if needed, lays the data folder out with db/layout.sh when it is missing, puts the built
# programs in it, and points the companions' Process.Start paths and the pinged host names at this machine.
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
prog="${1:?program: DraraFen, MelvaNex, DranoRen, RPShutDown or prepare}"
data="$(realpath -m "${2:-$root/data}")"

b='\'
[ -d "$data" ] || bash "$root/db/layout.sh" "$data"
for p in MelvaNex/MelvaNex DraraFen/DraraFen DranoRen/DranoRen RPShutDown/RPShutDown; do
  out="$root/$(dirname "$p")/bin/Debug/net48"
  name="$(basename "$p")"
  [ -f "$out/$name.exe" ] || dotnet build "$root/$p.vbproj" -nologo -v q >/dev/null || continue
  cp -f "$out"/*.exe "$out"/*.dll "$out"/*.config "$data"/ 2>/dev/null || true
  # The companions are started with Process.Start("C:\DraraFen\Application\Application Files\X_1_0_0_0\X.exe"):
  # Mono checks that /DraraFen/Application/… exists (drive letter dropped, backslashes turned), then runs
  # the file of the literal name from the working folder, whose dlls lie beside it.
  cp -f "$data/$name.exe" "$data/C:${b}DraraFen${b}Application${b}Application Files${b}${name}_1_0_0_0${b}$name.exe" 2>/dev/null || true
  dir="/DraraFen/Application/Application Files/${name}_1_0_0_0"
  mkdir -p "$dir" && ln -sf "$out/$name.exe" "$dir/$name.exe"
done

# The internet checks ping these names: they answer from this machine, never another address.
for h in www.google.com www.yahoo.com www.drarafensolutions.com www.vendor.example www.appvendor.example \
         www.vendor-support.example www.vendorsite.example www.hostedresource.com; do
  grep -qE "^127\.0\.0\.1[[:space:]]+$h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
[ "$prog" = prepare ] && exit 0

cd "$data"
# The programs format and read money and dates as in the United States.
export LANG=en_US.UTF-8
if [ -n "${DISPLAY:-}" ]; then exec mono "$prog.exe"; else exec xvfb-run -a mono "$prog.exe"; fi
