#!/usr/bin/env bash
# Starts one screen by its number, e.g. ./run.sh XC16800, with the database and the host stand-in ready.
set -eu
cd "$(dirname "$0")"
[ $# -ge 1 ] || { echo "usage: ./run.sh <screen> [parameters]" >&2; exit 2; }
dotnet build Collections.sln -v q -nologo >/dev/null
. stubs/host.sh
export SL_PARMS="${2:-}"
exec mono "bin/$1.exe"
