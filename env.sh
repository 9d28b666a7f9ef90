# Sourced by the README's start commands and by tests/run.sh: what the programs need under Mono.
#  MONO_PATH: the run-time stand-ins built into stubs/runtime (System.DirectoryServices' WinNT:
#    provider, WMI's System.Management), loaded in place of Mono's own assemblies.
#  The Run key: stand-in for the Windows profile's state. Every Windows user profile has
#    HKCU\Software\Microsoft\Windows\CurrentVersion\Run; Mono's registry starts empty.
#  src/fonts.conf: Liberation Sans for Windows' Microsoft Sans Serif, so the forms keep their sizes.
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
export MONO_IOMAP=all MONO_PATH="$here/stubs/runtime" FONTCONFIG_FILE="$here/src/fonts.conf" DISPLAY="${DISPLAY:-:99}"
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
