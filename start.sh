#!/usr/bin/env bash
# Builds one program and starts it under Mono: bash start.sh 016_part [arguments]
set -e
cd "$(dirname "$0")"
part=${1:?name a program folder, such as 016_part}
shift
case $part in
  002_part|011_miniWord|014_part) bash stubs/printer.sh ;;
  008_part|009_part|010_part)
    # The stand-in web server answers for the sites the program names; the program reaches it as
    # its HTTP proxy. The server ends when this script does. The https sites' certificate and the
    # trust store that holds its authority lie in a folder of their own, the program's
    # XDG_CONFIG_HOME, beside the links to the user's settings.
    dotnet build stubs/WebServer -nologo -v q -clp:ErrorsOnly
    config=$(mktemp -d)
    trap 'rm -rf "$config"' EXIT
    ln -s "${XDG_CONFIG_HOME:-$HOME/.config}"/* "$config" 2>/dev/null || true
    bash stubs/WebServer/certificate.sh "$config"
    coproc server { mono stubs/WebServer/bin/Debug/net48/WebServer.exe 0 "$config/site.pfx"; }
    read -r port <&"${server[0]}"
    export http_proxy=http://127.0.0.1:$port XDG_CONFIG_HOME=$config ;;
esac
dotnet build "$part/src" -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all
mono "$part"/src/bin/Debug/net48/*.exe "$@"
