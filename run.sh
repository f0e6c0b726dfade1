#!/bin/bash
# Starts one of the three programs under Mono against the local database.
#   ./run.sh GofukuSystem | GofukuUpdate | GofukuDataCheck
# Settings live in $XDG_CONFIG_HOME/GofukuSystem (default ~/.config/GofukuSystem), the
# %APPDATA%\GofukuSystem folder of the Windows installation, which this creates as the
# installer would, with the placeholder ErrorImage.png. GofukuUpdate runs from run/update/download (GofukuUpdate.exe, its SQL steps
# and the new GofukuSystem.exe) in run/update/work, which holds a stand-in installation under
# "C:\Program Files\呉服屋システム" laid out for Mono's path mapping (see README).
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all
CFG="${XDG_CONFIG_HOME:-$HOME/.config}/GofukuSystem"
mkdir -p "$CFG"
# the picture shown for a file that isn't an image (顧客名簿登録 → 写真 → サムネイル表示)
[ -e "$CFG/ErrorImage.png" ] || cp "$ROOT/003_GofukuSystem/src/ErrorImage.png" "$CFG/"
BIN=bin/Debug/net48
case "${1:-}" in
GofukuSystem)
    exec mono "$ROOT/003_GofukuSystem/src/$BIN/GofukuSystem.exe" ;;
GofukuDataCheck)
    exec mono "$ROOT/002_GofukuDataCheck/src/$BIN/GofukuDataCheck.exe" ;;
GofukuUpdate)
    RUN=${GOFUKU_UPDATE_DIR:-$ROOT/run/update}
    mkdir -p "$RUN/download"
    cp "$ROOT/001_GofukuUpdate/src/$BIN/"* "$RUN/download/"
    cp "$ROOT/003_GofukuSystem/src/$BIN/GofukuSystem.exe" "$RUN/download/"
    # Mono maps "\" only in absolute paths: the updater finds C:\Program*\呉服屋システム\GofukuSystem.exe
    # through relative names, so each name it uses points at the installed program.
    INST="$RUN/work/C:\\/Program Files/呉服屋システム"
    mkdir -p "$INST"
    [ -e "$INST/GofukuSystem.exe" ] || cp "$ROOT/003_GofukuSystem/src/$BIN/GofukuSystem.exe" "$INST/"
    cd "$RUN/work"
    ln -sfn 'C:\' 'C:'
    ln -sf 'Program Files/呉服屋システム/GofukuSystem.exe' 'C:\/Program Files\呉服屋システム\GofukuSystem.exe'
    ln -sf '呉服屋システム/GofukuSystem.exe' 'C:\/Program Files/呉服屋システム\GofukuSystem.exe'
    exec mono "$RUN/download/GofukuUpdate.exe" ;;
*)
    echo "usage: $0 GofukuSystem|GofukuUpdate|GofukuDataCheck" >&2; exit 2 ;;
esac
