#!/usr/bin/env bash
# Stand-in for the Windows layout that every Windows machine has and Mono lacks: the registry key
# HKLM\Software\Microsoft\Windows\CurrentVersion\Run (Mono keeps HKLM under /etc/mono/registry,
# a folder a key) and the Desktop, Programs and Quick Launch folders that the shortcuts go into.
set -e
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
mkdir -p "$HOME/Desktop" "$HOME/.local/share/applications" \
  "$HOME/.config/Microsoft/Internet Explorer/Quick Launch"
