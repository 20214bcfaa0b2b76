#!/usr/bin/env python3
"""Stand-in for the LC-3000 radio module, a device that is not rebuilt here.

Usage: python3 stubs/lc3000_module.py [PATH]   (PATH defaults to /dev/ttyUSB0)

Opens a pseudo-terminal and links its name at PATH, where the program's Port list finds it.
Every byte the program writes comes straight back, as through a loopback plug, and is printed
as "recv: <hex bytes>  <text>". What arrives on standard input goes to the program with each
line ending in CRLF, so a person or a test can play a remote node (type =012:AB). It ends, and
removes the link, when its input ends (Ctrl-D) or on SIGTERM.
"""
import os
import pty
import select
import signal
import sys
import tty

path = sys.argv[1] if len(sys.argv) > 1 else "/dev/ttyUSB0"
master, slave = pty.openpty()
tty.setraw(slave)
if os.path.lexists(path):
    os.remove(path)
os.symlink(os.ttyname(slave), path)
signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
print("LC-3000 module stand-in on", path, flush=True)
stdin = sys.stdin.fileno()
try:
    while True:
        ready, _, _ = select.select([master, stdin], [], [])
        if master in ready:
            data = os.read(master, 4096)
            os.write(master, data)
            print("recv:", data.hex(" "), "", repr(data)[2:-1], flush=True)
        if stdin in ready:
            data = os.read(stdin, 4096)
            if not data:
                break
            os.write(master, data.replace(b"\n", b"\r\n"))
finally:
    os.remove(path)
