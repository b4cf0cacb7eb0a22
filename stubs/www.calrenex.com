#!/usr/bin/env bash
# Stand-in for the web browser: the link on the main window starts "www.calrenex.com", and Mono
# runs a program of exactly that name from PATH. It opens nothing; it says which address it was
# asked to open and appends that address to a log ($BROWSER_STANDIN_LOG, or
# ~/browser-stand-in.log).
adres=$(basename "$0")
echo "browser stand-in: opening $adres"
echo "$adres" >> "${BROWSER_STANDIN_LOG:-$HOME/browser-stand-in.log}"
