#!/usr/bin/env python3
"""Stand-in for the field module (a host, not rebuilt): a Modbus RTU slave on a serial line.

Keeps a table of holding registers, starts it from a register file (lines "register value",
decimal or 0x.., '#' comments), answers functions 03, 06 and 16 addressed to its slave address,
stores what is written and, with --dump, writes the table (only registers that are not 0) to a
file after each write. The line speed does not matter on a pseudo-terminal.
usage: slave.py PORT REGFILE [--address N] [--dump FILE]
"""
import argparse, os, termios, tty


def crc16(data):
    crc = 0xFFFF
    for b in data:
        crc ^= b
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return crc


def frame(body):
    c = crc16(body)
    return bytes(body) + bytes([c & 0xFF, c >> 8])


def load(path):
    regs = {}
    with open(path) as f:
        for line in f:
            line = line.split("#")[0].split()
            if len(line) >= 2:
                regs[int(line[0], 0)] = int(line[1], 0) & 0xFFFF
    return regs


def answer(regs, req):
    """The reply to one request PDU (function byte first), or an exception reply."""
    fn = req[0]
    if fn == 3:
        start, count = req[1] << 8 | req[2], req[3] << 8 | req[4]
        if not 1 <= count <= 125:
            return bytes([fn | 0x80, 3])
        out = bytearray([fn, 2 * count])
        for r in range(start, start + count):
            v = regs.get(r, 0)
            out += bytes([v >> 8, v & 0xFF])
        return out
    if fn == 6:
        regs[req[1] << 8 | req[2]] = req[3] << 8 | req[4]
        return bytes(req[:5])
    if fn == 16:
        start, count = req[1] << 8 | req[2], req[3] << 8 | req[4]
        for i in range(count):
            regs[start + i] = req[6 + 2 * i] << 8 | req[7 + 2 * i]
        return bytes(req[:5])
    return bytes([fn | 0x80, 1])


def request_length(buf):
    """Length of the request frame at the start of buf, or None while too short to tell."""
    if len(buf) < 2:
        return None
    if buf[1] == 16:
        return 9 + buf[6] if len(buf) >= 7 else None
    return 8


def main():
    p = argparse.ArgumentParser()
    p.add_argument("port")
    p.add_argument("regfile")
    p.add_argument("--address", type=int, default=1)
    p.add_argument("--dump")
    a = p.parse_args()
    regs = load(a.regfile)
    fd = os.open(a.port, os.O_RDWR | os.O_NOCTTY)
    tty.setraw(fd)
    buf = bytearray()
    while True:
        buf += os.read(fd, 512)
        while (n := request_length(buf)) is not None and len(buf) >= n:
            req = buf[:n]
            if crc16(req[:-2]) != req[-2] | req[-1] << 8:
                del buf[0]  # not a frame start: resynchronise
                continue
            del buf[:n]
            if req[0] != a.address:
                continue
            reply = answer(regs, req[1:-2])
            os.write(fd, frame(bytes([a.address]) + reply))
            if a.dump and req[1] in (6, 16):
                with open(a.dump, "w") as f:
                    f.writelines(f"{r} {v}\n" for r, v in sorted(regs.items()) if v)


if __name__ == "__main__":
    main()
