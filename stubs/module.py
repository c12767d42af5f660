#!/usr/bin/env python3
"""Stand-in for the HMP300 module: a Modbus RTU slave on a pseudo-terminal.

Usage: module.py LINK [ADDRESS=VALUE ...]
It makes a pseudo-terminal, links LINK to it and answers Modbus RTU requests there:
function 3 reads registers, 6 writes one register and 5 records one coil; both echo the request.
The address byte of a request is echoed whatever it is; a request with a bad CRC gets no answer.
Every register starts at 0 unless given as ADDRESS=VALUE; writes last while it runs.
It prints one line for each request it served: the address byte, then what it did.
"""
import os
import pty
import select
import signal
import sys
import tty


def crc16(data):
    crc = 0xFFFF
    for b in data:
        crc ^= b
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return bytes([crc & 0xFF, crc >> 8])


def serve(frame, registers, coils):
    """Returns the reply to one 8-byte request, or None when it is not answered."""
    if crc16(frame[:6]) != frame[6:8]:
        return None
    fn = frame[1]
    start = frame[2] << 8 | frame[3]
    value = frame[4] << 8 | frame[5]
    if fn == 3:
        data = b"".join((registers.get(start + i, 0) & 0xFFFF).to_bytes(2, "big") for i in range(value))
        body = bytes([frame[0], 3, len(data) & 0xFF]) + data
        print(f"{frame[0]}: read {start} count {value}", flush=True)
        return body + crc16(body)
    if fn == 6:
        registers[start] = value
        print(f"{frame[0]}: write {start} = {value}", flush=True)
        return frame
    if fn == 5:
        coils[start] = value
        print(f"{frame[0]}: coil {start} = {value:#06x}", flush=True)
        return frame
    return None


def main():
    link = sys.argv[1]
    registers = {}
    for arg in sys.argv[2:]:
        address, value = arg.split("=")
        registers[int(address, 0)] = int(value, 0)
    coils = {}
    signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
    master, slave = pty.openpty()
    tty.setraw(slave)
    if os.path.lexists(link):
        os.remove(link)
    os.symlink(os.ttyname(slave), link)
    print(f"module on {link}", flush=True)
    pending = b""
    try:
        while True:
            select.select([master], [], [])
            pending += os.read(master, 4096)
            while len(pending) >= 8:
                reply = serve(pending[:8], registers, coils)
                if reply is None:
                    pending = pending[1:]
                    continue
                pending = pending[8:]
                os.write(master, reply)
    finally:
        os.remove(link)


if __name__ == "__main__":
    main()
