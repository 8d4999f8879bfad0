#!/bin/bash
# Starts one program from the install folder bin/ (built by dotnet build WelbeRa.slnx): bash run.sh NAME [argument]
# NAME: WelbeRa | "WelbeRa - Manutenção de Biometria" | App | MiroTix | FenriVik | "WelbeRa - Baixa Balança"
set -e
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/scripts/db.sh"
cd "$root/bin"
export LANG=pt_BR.UTF-8 MONO_IOMAP=all
exe="$1.exe"; shift
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe" "$@"; else exec xvfb-run -a mono "$exe" "$@"; fi
