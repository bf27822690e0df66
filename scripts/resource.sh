#!/usr/bin/env bash
# Writes the page's string resource as a Win32 .res file (one entry of type 101, name 101):
# 125061 bytes, the end of the last piece that the page reads, of spaces, with each tag of the
# pieces file (one "offset tag" a line) written at its offset. Usage: resource.sh PIECES OUT
set -e
size=125061
data=$(mktemp)
trap 'rm -f "$data"' EXIT
head -c $size /dev/zero | tr '\0' ' ' > "$data"
while read -r offset tag; do
  printf '%s' "$tag" | dd of="$data" bs=1 seek="$offset" conv=notrunc status=none
done < "$1"
# Little-endian bytes of $1, $2 bytes long.
le() {
  local i
  for ((i = 0; i < $2; i++)); do printf "\\$(printf %03o $(($1 >> 8 * i & 255)))"; done
}
mkdir -p "$(dirname "$2")"
{
  le 0 4; le 32 4; le 0xFFFF 2; le 0 2; le 0xFFFF 2; le 0 2; le 0 16
  le $size 4; le 32 4; le 0xFFFF 2; le 101 2; le 0xFFFF 2; le 101 2
  le 0 4; le 0x30 2; le 0 2; le 0 4; le 0 4
  cat "$data"
  le 0 $(((4 - size % 4) % 4))
} > "$2"
