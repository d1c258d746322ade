#!/usr/bin/env bash
# Installs from Debian's packages what building, running and testing WiWii need:
# Mono with Windows Forms and System.Drawing, libgdiplus, mono-devel (facade assemblies for the
# test host), and Xvfb with xauth for a display where there is none.
set -euo pipefail
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-drawing4.0-cil libgdiplus xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $packages >/dev/null
fi
