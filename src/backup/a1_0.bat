#!/bin/sh
# Creazione Archivi: creates the IMP_RP database from the schema that ships with SELL.
cd "$(dirname "$0")" && mariadb -uroot -proot < ../db/IMP_RP.sql
