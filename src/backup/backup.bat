#!/bin/sh
# Backup Archivi: dumps the IMP_RP database to archivi.sql in this folder.
cd "$(dirname "$0")" && mariadb-dump -uroot -proot --databases IMP_RP > archivi.sql
