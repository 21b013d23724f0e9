#!/bin/bash
# Installs what a clean machine lacks, builds, starts PostgreSQL and the site (start.sh), and runs the tests.
set -e
cd "$(dirname "$0")"
missing=$(for p in curl postgresql mono-devel mono-fastcgi-server4 nginx-light binutils-mingw-w64-x86-64 libjs-jquery-ui; do
    dpkg -s $p > /dev/null 2>&1 || echo $p; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing > /dev/null
fi
./start.sh
dotnet test tests/Tests.vbproj
