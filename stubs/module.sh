#!/usr/bin/env bash
# Stand-in for a serial I/O module at address $1 named $2, on the far end of the line.
# "$AAM" gives "!AA" and the name; any other command to AA gives "?AA"; other addresses get no answer.
address=$1
name=$2
while IFS= read -r -d $'\r' command; do
    case "$command" in
        "\$${address}M") printf '!%s%s\r' "$address" "$name" ;;
        "\$${address}"*) printf '?%s\r' "$address" ;;
    esac
done
