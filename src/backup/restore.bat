#!/bin/sh
# Restore Archivi: loads back the dump that backup.bat wrote in this folder.
cd "$(dirname "$0")" && mariadb -uroot -proot < archivi.sql
