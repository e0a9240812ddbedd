#!/usr/bin/env bash
# Builds one program and starts it under Mono: bash start.sh 016_part [arguments]
set -e
cd "$(dirname "$0")"
part=${1:?name a program folder, such as 016_part}
shift
case $part in
  002_part) bash stubs/printer.sh ;;
esac
dotnet build "$part/src" -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all
exec mono "$part/src/bin/Debug/net48/App.exe" "$@"
