#!/usr/bin/env bash
# Makes a Motamo dictionary file from a word list (one word a line):
#   bash mkdict.sh WORDLIST DICTIONARY.MDB
# The file is an SQLite database (the stand-in for Jet's .MDB, stubs/OleDb.vb) with one table a
# word length, tab2 to tab9, each with one column mots, the words in capitals. Words compare
# without case, as Jet does.
set -euo pipefail
list=$1 dict=$2
work=$(mktemp -d)
trap 'rm -rf "$work"' EXIT
tr -d '\r' < "$list" | tr '[:lower:]' '[:upper:]' | awk -v dir="$work" '
  /^[A-Z]+$/ && length($0) >= 2 && length($0) <= 9 { print > (dir "/" length($0) ".txt") }'
rm -f "$dict"
for n in 2 3 4 5 6 7 8 9; do
  touch "$work/$n.txt"
  printf 'CREATE TABLE tab%s (mots TEXT COLLATE NOCASE);\n.import %s tab%s\nCREATE INDEX tab%s_mots ON tab%s (mots);\n' \
    "$n" "$work/$n.txt" "$n" "$n" "$n"
done | sqlite3 "$dict"
