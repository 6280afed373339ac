#!/bin/bash
# Makes the folder that plays drive C: in <folder>: C:/わりあてーる体験版/ with the two databases (made from the
# shipped SQL only when missing) and the templates, and C:/Windows/temp/temp1.csv.
set -e
data=$(cd "$(dirname "$0")" && pwd)
folder=${1:?usage: prepare.sh <folder>}
app="$folder/C:/わりあてーる体験版"
mkdir -p "$app" "$folder/C:/Windows/temp"

make_db() {
    if [ ! -e "$2" ]; then
        rm -f "$2.new"
        sqlite3 -bail "$2.new" < "$data/$1"
        mv "$2.new" "$2"
    fi
}
make_db h21fy.sql "$app/わりあてーる体験版_H21FY_.mdb"
make_db h27fyrev.sql "$app/介護給付費単位数等サービスコード_H27FYRev.mdb"

cp "$data"/*.xltx "$app/"
cp "$data/temp1.csv" "$folder/C:/Windows/temp/temp1.csv"
# Mono's File.Exists does not map a relative C:\ path but sees the literal name, even as a dangling link: so the cache
# file lives under its literal name, and C:/Windows/temp/Zip.txt links to it.
ln -sfn '../../../C:\Windows\temp\Zip.txt' "$folder/C:/Windows/temp/Zip.txt"
