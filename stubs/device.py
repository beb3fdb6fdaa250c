#!/usr/bin/env python3
"""Stand-in for the controller (the device itself is not rebuilt here).

A Modbus RTU slave on a pseudo-terminal linked as a serial device the program lists
(default /dev/ttyUSB9). It answers functions 3, 5, 6 and 16 with CRC and exception replies,
keeps what is written, reports the model name it is started with, and starts with calibration factors of 1000
and a configuration every page can show (register 2825 = 3). It answers only at its
address and only while the port is set to its baud rate (a pseudo-terminal takes no parity); a write of register 3401
moves it to a new address; with --refuse it lacks one register. Measured values come from a text file the tester edits, one
"register = value" a line, read again whenever it changes. After every write it dumps its
registers and coils ("r<register>=<value>", "c<coil>=<value>", "address=<n>") to a file.

    python3 stubs/device.py --model HAT660S --values values.txt --dump registers.txt
"""
import argparse
import os
import select
import termios
import time

MODULE_INFO = 1600
MODULE_ADDRESS = 3401
CHARACTERS = 20000
CALIBRATION = 9000
NEL_COUNT = 2825  # 负载设置 offers 1 to 3 non-essential loads, no 0
BUILT_IN = "控制器发电机市电"


def crc16(data):
    crc = 0xFFFF
    for byte in data:
        crc ^= byte
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return crc


def with_crc(frame):
    crc = crc16(frame)
    return bytes(frame) + bytes([crc & 0xFF, crc >> 8])


class Device:
    def __init__(self, args):
        self.args = args
        self.address = args.addr
        self.registers = {}
        self.coils = {}
        name = args.model.ljust(16, "\0")[:16].encode("ascii")
        for i in range(8):
            self.registers[MODULE_INFO + i] = name[2 * i] * 256 + name[2 * i + 1]
        self.registers.update({MODULE_INFO + 10: 12, MODULE_INFO + 12: 26, MODULE_INFO + 13: 12,
                               MODULE_INFO + 14: 15, MODULE_ADDRESS: self.address, NEL_COUNT: 3,
                               CHARACTERS: len(BUILT_IN), CHARACTERS + 1: len(BUILT_IN)})
        for i, c in enumerate(BUILT_IN):
            self.registers[CHARACTERS + 4 + i] = ord(c)
        for i in range(1, 18):
            self.registers[CALIBRATION + i] = 1000
        self.values_time = None

    def read_values(self):
        path = self.args.values
        if not path or not os.path.exists(path) or os.path.getmtime(path) == self.values_time:
            return
        self.values_time = os.path.getmtime(path)
        with open(path, encoding="utf-8") as f:
            for line in f:
                line = line.split("#")[0]
                if "=" in line:
                    register, value = (int(part) for part in line.split("="))
                    self.registers[register] = value & 0xFFFF
        self.dump()

    def dump(self):
        if not self.args.dump:
            return
        lines = ["address=%d" % self.address]
        lines += ["r%d=%d" % item for item in sorted(self.registers.items()) if item[1]]
        lines += ["c%d=%d" % item for item in sorted(self.coils.items())]
        with open(self.args.dump + ".new", "w") as f:
            f.write("\n".join(lines) + "\n")
        os.replace(self.args.dump + ".new", self.args.dump)

    def answer(self, frame):
        """The reply to one request (without its CRC), or None where none is due."""
        station, function = frame[0], frame[1]
        register = frame[2] * 256 + frame[3]
        value = frame[4] * 256 + frame[5]
        count = frame[4] * 256 + frame[5] if function in (3, 16) else 1
        if self.args.refuse is not None and register <= self.args.refuse < register + count:
            return [station, function | 0x80, 2]
        if function == 3:
            if not 1 <= value <= 125 or register + value > 0x10000:
                return [station, 0x83, 2]
            words = [self.registers.get(register + i, 0) for i in range(value)]
            return [station, 3, value * 2] + [b for w in words for b in (w >> 8, w & 0xFF)]
        if function == 5:
            if value not in (0, 0xFF00):
                return [station, 0x85, 3]
            self.coils[register] = value
            return list(frame[:6])
        if function == 6:
            self.write(register, [value])
            return list(frame[:6])
        if function == 16:
            data = frame[7:7 + frame[6]]
            if not 1 <= value <= 123 or len(data) != value * 2:
                return [station, 0x90, 3]
            self.write(register, [data[2 * i] * 256 + data[2 * i + 1] for i in range(value)])
            return list(frame[:6])
        return [station, function | 0x80, 1]

    def write(self, register, words):
        for i, word in enumerate(words):
            self.registers[register + i] = word
        if register <= MODULE_ADDRESS < register + len(words):
            self.moved_to = self.registers[MODULE_ADDRESS]

    def line_matches(self, slave):
        return termios.tcgetattr(slave)[5] == getattr(termios, "B%d" % self.args.baud)

    def serve(self):
        master, slave = os.openpty()
        if os.path.lexists(self.args.link):
            os.remove(self.args.link)
        os.symlink(os.ttyname(slave), self.args.link)
        print("device %s at address %d on %s" % (self.args.model, self.address, self.args.link), flush=True)
        buffer = b""
        try:
            while True:
                self.read_values()
                ready, _, _ = select.select([master], [], [], 0.2)
                if not ready:
                    buffer = b""
                    continue
                buffer += os.read(master, 1024)
                time.sleep(0.01)
                while len(buffer) >= 8:
                    length = 9 + buffer[6] if buffer[1] == 16 else 8
                    if len(buffer) < length:
                        break
                    frame, buffer = buffer[:length], buffer[length:]
                    if crc16(frame[:-2]) != frame[-2] + frame[-1] * 256 or not self.line_matches(slave):
                        buffer = b""
                        break
                    if frame[0] not in (0, self.address):
                        continue
                    self.moved_to = None
                    reply = self.answer(frame)
                    if frame[0] != 0 and reply is not None:
                        os.write(master, with_crc(reply))
                    if self.moved_to is not None:
                        self.address = self.moved_to
                    if frame[1] != 3:
                        self.dump()
        finally:
            if os.path.islink(self.args.link):
                os.remove(self.args.link)


def main():
    parser = argparse.ArgumentParser(description="Modbus RTU stand-in for the controller")
    parser.add_argument("--link", default="/dev/ttyUSB9")
    parser.add_argument("--model", default="HAT660S")
    parser.add_argument("--addr", type=int, default=1)
    parser.add_argument("--baud", type=int, default=9600)
    parser.add_argument("--values", help="measured values, 'register = value' a line")
    parser.add_argument("--dump", help="where to write the registers after each write")
    parser.add_argument("--refuse", type=int, help="a register the device lacks: requests touching it get exception 2")
    Device(parser.parse_args()).serve()


if __name__ == "__main__":
    main()
