#!/usr/bin/env bash
# Starts RalteLor (default) or CnfVta as on a POS PC: the run folder /c, a real folder so that the
# programs' drive, Mid(CurDir, 1, 2), is "/c", holds ContosoDocs (CnfVta.dat, contoso.txt) and pos
# (the sample POS data of stubs/pos, kept between runs); they start in /c/pos.
cd "$(dirname "$0")" || exit 1
prog=${1:-RalteLor}
case "$prog" in
  RalteLor) proj=RalteLor/RalteLor.vbproj ;;
  CnfVta) proj=CnfVta/CnfVta.vbproj ;;
  *) echo "usage: $0 [RalteLor|CnfVta]" >&2; exit 2 ;;
esac
dotnet build "$proj" -nologo -v q || exit 1
exe="$PWD/${proj%/*}/bin/Debug/net48/$prog.exe"
run=/c
[ -L "$run" ] && rm "$run"
mkdir -p "$run/ContosoDocs" "$run/pos"
cp -n RalteLor/CnfVta.dat "$run/ContosoDocs/"
touch "$run/ContosoDocs/contoso.txt"
cp -n stubs/pos/* "$run/pos/"
cd /c/pos || exit 1
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
