#!/bin/sh
# The tests' browser: xdg-open hands it each address the program opens (through BROWSER), and
# it appends the address to the file named by SINET_PAGES.
echo "$1" >> "$SINET_PAGES"
