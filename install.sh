#!/usr/bin/env bash
# Builds the program and lays out its install folder (default: install/): the program, the
# catalog packed from data/ into msjawa64.dll, 7-Zip as msjawa32.dll, the placeholder pictures
# and fonts.conf, the font stand-in that the start command names.
set -e
cd "$(dirname "$0")"
dir=${1:-install}
mkdir -p "$dir"
dotnet build src -c Release -v q -nologo -clp:ErrorsOnly -o "$dir" >/dev/null
rm -f "$dir/msjawa64.dll"
(cd data && 7za a -bd -t7z "../$dir/msjawa64.dll" Master_*.idx Revise.dat >/dev/null)
cp /usr/lib/p7zip/7za "$dir/msjawa32.dll"
cp data/*.html data/Contribute fonts.conf "$dir/" 2>/dev/null || true
cp src/Resources/blank.png "$dir/nophoto.jpg"
cp src/Resources/blank.png "$dir/Missing.jpg"
