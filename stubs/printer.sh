#!/usr/bin/env bash
# Printer stand-in: print preview under Mono needs a printer, so this starts CUPS with a queue
# that writes to /dev/null and makes it the default. It does nothing where a default queue exists.
lpstat -d 2>/dev/null | grep -q '^system default destination:' && exit 0
pgrep -x cupsd > /dev/null || /usr/sbin/cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
lpadmin -p stand-in -E -v file:///dev/null
lpadmin -d stand-in
