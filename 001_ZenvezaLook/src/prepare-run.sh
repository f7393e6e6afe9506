#!/usr/bin/env bash
# bash 001_ZenvezaLook/src/prepare-run.sh DIR: makes DIR the working folder 001 runs in under Mono. The program keeps its
# fixed Windows folders (mdlFormularios, settings): Image.FromFile and Directory.GetFiles open "C:\a\b.png" as ONE file
# name in the working folder, while FileStream under MONO_IOMAP=all opens it as C:/a/b.png. So every folder exists
# both ways, and every picture the code loads is a blank placeholder under both names (plus one photo per employee
# of the database, when PostgreSQL answers). Idempotent; existing files are kept.
set -euo pipefail
dir=${1:?usage: prepare-run.sh DIR}
mkdir -p "$dir" && cd "$dir"
png=iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAALGPC/xhBQAAAAFzUkdCAK7OHOkAAAAgY0hSTQAAeiYAAICEAAD6AAAAgOgAAHUwAADqYAAAOpgAABdwnLpRPAAAAB1JREFUOI1j/P///38GCgATJZpHDRg1YNSAwWQAAGvKBByn4XVTAAAAAElFTkSuQmCC
ico=AAABAAEAEBAAAAEAIABoBAAAFgAAACgAAAAQAAAAIAAAAAEAIAAAAAAAQAQAAAAAAAAAAAAAAAAAAAAAAAD/////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////AAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAA==
put() { # put WINDOWS-PATH: the literal name and the mapped one
  local m=${1//\\//}
  mkdir -p "$(dirname "$m")"
  for f in "$1" "$m"; do
    [ -e "$f" ] && continue
    case "$f" in *.ico) echo "$ico" | base64 -d > "$f" ;; *) echo "$png" | base64 -d > "$f" ;; esac
  done
}
folder() { # folder WINDOWS-PATH: the mapped folder, and the literal name as a link to it, so Directory.GetFiles
  local m=${1//\\//}  # on the Windows name lists the files FileStream wrote (FrmFactura/FrmNCredito attach them)
  mkdir -p "$m"
  [ -L "$1" ] || { rmdir "$1" 2>/dev/null || true; [ -e "$1" ] || ln -s "$m" "$1"; }
}
b='\'
look="C:${b}Brirovan Team${b}CalroTec${b}Zenveza.Look"
box="C:${b}Brirovan Team${b}CalroTec${b}ResourceBox"
for f in bases.jpg LogoPrin.png LogoPrin1.png LogoPrin3.png Critical.png Tips.png Rx-S.png Rx-N.png ADMIN.jpg accept.png \
         decline.png caution.png iconosi.ico; do put "$look${b}Resources${b}IconosyFondos${b}$f"; done
for f in Garantias.jpg Progresivos.jpg Progresivo.jpg; do put "$look${b}Resources${b}Saludos${b}$f"; done
for f in Locker.png Blanco.jpg blanco.jpg BlancoMan.jpg BlancoWoman.jpg FirSel.jpg; do put "$box${b}Fotos${b}$f"; done
for d in rptXml docXml FoldElec${b}pdf FoldElec${b}documentosautorizados; do folder "$look$b$d$b"; done
folder "$box${b}Fotos$b"
folder "$box${b}Imagenes$b"
folder "C:${b}PDFs$b"
if command -v psql >/dev/null; then
  for ced in $(PGPASSWORD=zenveza psql -h 127.0.0.1 -U zenveza -d zenveza -qAtX -c "select btrim(trbced) from dbo.tbdsempleados" 2>/dev/null || true); do
    put "$box${b}Fotos${b}$ced.jpg"
  done
fi
# Pictures a user puts in the two picture folders get their Windows name as well: Mono's file dialog opens the folder
# through its link and returns "C:\...\Imagenes\name.png" as ONE name, which it checks and the program then loads.
shopt -s nullglob
for d in Fotos Imagenes; do
  for f in "C:/Brirovan Team/CalroTec/ResourceBox/$d"/*; do
    [ -e "$box$b$d$b${f##*/}" ] || ln -s "$f" "$box$b$d$b${f##*/}"
  done
done
