#!/bin/sh
# Stand-in for the program's web site (IpAdrSite, first line of slf36.slf: 127.0.0.1): serves this
# folder on 127.0.0.1 port 80, the port the code pings and its http:// addresses use. Needs root.
exec python3 -m http.server 80 --bind 127.0.0.1 --directory "$(dirname "$0")"
