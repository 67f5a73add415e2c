#!/usr/bin/env bash
# Starts the auction site's replacement (stubs/AuctionSite) on a free loopback port, then EZBidder
# through it: http_proxy sends the program's requests for the site's addresses to the replacement.
# Arguments, if any, go to the replacement: port (0 for a free one) and items file.
set -e
cd "$(dirname "$0")/.."
dotnet build src/EZBidder.vbproj -nologo -v q
dotnet build stubs/AuctionSite/AuctionSite.vbproj -nologo -v q
log=$(mktemp)
mono stubs/AuctionSite/bin/Debug/net48/AuctionSite.exe "${1:-0}" ${2:+"$2"} > >(tee "$log") &
site=$!
trap 'kill $site 2>/dev/null' EXIT
until port=$(sed -n 's|^listening on http://127\.0\.0\.1:\([0-9]*\)/$|\1|p' "$log") && [ -n "$port" ]; do
  kill -0 $site 2>/dev/null || exit 1
  sleep 0.2
done
http_proxy=http://127.0.0.1:$port mono src/bin/Debug/net48/EZBidder.exe
