#!/usr/bin/env bash
# Builds the release and lays out dist/, the folder Setup runs from: Setup.exe, Unrar.exe and
# data.rar, which holds Multi Copy.exe with what it needs, Updater.exe, Uninstall.exe, Icon.ico,
# Help.chm and update/update.ver. No RAR writer can be had here, so data.rar is packed as zip,
# which Unrar.exe extracts as well.
set -e
cd "$(dirname "$0")"
dotnet build -c Release MultiCopy.sln -v q -nologo
bin() { echo "$1/bin/Release/net48"; }
rm -rf dist && mkdir -p dist/data/update
cp "$(bin 003_Setup/src)"/*.{exe,dll,config} "$(bin stubs/Unrar)/Unrar.exe" dist/
cp "$(bin 002_MultiCopy/src)"/*.{exe,dll,config,chm} dist/data/
cp "$(bin 001_Updater/src)"/Updater.exe* "$(bin 004_Uninstall/src)"/Uninstall.exe dist/data/
cp art/Blank.ico dist/data/Icon.ico
printf 1.0.0 > dist/data/update/update.ver
(cd dist/data && zip -qr ../data.rar .)
rm -rf dist/data
echo "dist/ is ready: run Setup.exe there."
