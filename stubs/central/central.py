#!/usr/bin/env python3
# Stand-in for the SHP240 intercom central (CPU card 31, telephone card 32, line cards 1..24):
# speaks the 12-byte frame protocol of 003_SHP240 on a serial line.
# Usage: central.py SERIAL_PATH [COMMAND_FIFO]   -- commands come from stdin and the FIFO:
#   lift N | hang N (station 1..240), ring PIN (4 digits), hangup, input K on|off (1..4),
#   cpuinput K on|off (1..2), fault [CARD], value CARD CH V, level V, silent on|off, badack on|off,
#   raw HEX... (any bytes, sent as an unsolicited frame, e.g. one with a wrong checksum)
import os, sys, threading, time, termios, tty

def card_address(card):          # SetCardadres: 6 cards a rack, 8 addresses a rack, from 1
    return (card - 1) // 6 * 8 + (card - 1) % 6 + 1

def address_card(addr):          # GetCardAdres: address byte -> card number
    return (addr - 1) // 8 * 6 + (addr - 1) % 8 + 1

CPU, TEL = 31, 32
QUIET = 0.4                      # s without bytes from the PC before an unsolicited frame goes out
DEMO_QUIET = 1.5                 # s without bytes: a PC that does not poll (demo mode sends nothing)

lock = threading.RLock()
hooks = {}                       # card -> 10-bit hook mask (bit n-1 = station n lifted)
outputs = {}                     # card -> [byte6, byte7, byte8] as last written by the PC
values = {}                      # (card, channel) -> measurement value
state = dict(level=128, telin=0, cpuin=0, polling=False, armed=False, silent=False,
             badack=False, last_rx=0.0)
pending = []                     # unsolicited frames (or functions making one) waiting to go out


def log(*a):
    with lock:
        sys.stderr.write(' '.join(map(str, a)) + '\n')
        sys.stderr.flush()


def hexs(b):
    return ' '.join('%02X' % x for x in b)


def checksum(body):              # body = bytes 2..10
    s = sum(body) & 0xFF
    return bytes([(s & 0x0F) | 0x30, ((s >> 4) & 0x0F) | 0x30])


def frame(addr, cmd, data=(), start=0xAA):
    body = bytes([addr, ord(cmd)]) + bytes((list(data) + [0] * 7)[:7])
    return bytes([start]) + body + checksum(body)


def send(raw, what=''):
    with lock:
        os.write(fd, raw)
    log('>', hexs(raw), what)


def unsolicited(f):
    with lock:
        pending.append(f)


def card_outputs(card):
    return outputs.setdefault(card, [0, 0, 0])


def card_A(card, h):             # outputs are taken when the frame goes out
    return lambda: frame(card_address(card), 'A', [h & 0xFF, (h >> 8) & 0x03] + card_outputs(card))


def handle(f):
    addr, cmd = f[1], chr(f[2])
    log('<', hexs(f), cmd)
    state['last_rx'] = time.time()
    if state['silent']:
        return
    if addr < CPU and cmd in 'WG':
        if cmd == 'W':
            outputs[address_card(addr)] = list(f[5:8])
        else:
            outputs[address_card(addr)] = [0, 0, 0]
        ack = bytes([f[10] ^ 0x0F, f[11]]) if state['badack'] else f[10:12]
        send(ack, 'ack')
    elif addr < CPU and cmd == 'V':
        card, ch = address_card(addr), f[3]
        send(frame(addr, 'V', [ch, values.get((card, ch), 128)]), 'V')
    elif addr == CPU and cmd == 'P':
        with lock:
            state['polling'] = state['armed'] = True
        send(frame(CPU, 'P'), 'P')
    elif addr == CPU and cmd == 'Q':
        with lock:
            state['polling'] = state['armed'] = False
        send(frame(CPU, 'Q'), 'Q')
    elif addr == CPU and cmd == 'G':   # all cards off
        for c in outputs:
            outputs[c] = [0, 0, 0]
    elif addr == TEL and cmd == 'M':
        send(frame(TEL, 'A', [state['level']] + [0x30] * 6), 'A level')


def reader():
    buf = b''
    while True:
        try:
            chunk = os.read(fd, 256)
        except OSError as e:
            log('serial read error:', e)
            time.sleep(0.2)
            continue
        if not chunk:
            time.sleep(0.05)
            continue
        state['last_rx'] = time.time()
        buf += chunk
        while True:
            i = min([p for p in (buf.find(b'\xaa'), buf.find(b'\x5c')) if p >= 0], default=-1)
            if i < 0:
                buf = b''
                break
            buf = buf[i:]
            if len(buf) < 12:
                break
            f = buf[:12]
            if checksum(f[1:10]) != f[10:12]:
                log('bad frame, skipped:', hexs(f))
                buf = buf[1:]
                continue
            buf = buf[12:]
            handle(f)


def sender():
    # Unsolicited frames go out one per 'P' from the PC, while polling is on and the line has
    # been quiet for QUIET s, so they do not land in the PC's wait for a 2-byte ack; to a PC
    # that sends nothing (demo mode) they go out once the line has been quiet for DEMO_QUIET s.
    while True:
        time.sleep(0.02)
        with lock:
            quiet = time.time() - state['last_rx']
            if (pending and not state['silent'] and quiet >= QUIET
                    and (state['polling'] and state['armed'] or quiet >= DEMO_QUIET)):
                f = pending.pop(0)
                state['armed'] = False
                send(f() if callable(f) else f, 'event')


def station(n):
    n = int(n)
    if not 1 <= n <= 240:
        raise ValueError('station 1..240')
    return (n - 1) // 10 + 1, (n - 1) % 10


def onoff(v):
    if v not in ('on', 'off'):
        raise ValueError('on|off')
    return v == 'on'


def command(line):
    w = line.split()
    if not w:
        return
    c = w[0]
    if c in ('lift', 'hang'):
        card, bit = station(w[1])
        with lock:
            h = hooks.get(card, 0)
            hooks[card] = h | (1 << bit) if c == 'lift' else h & ~(1 << bit)
            unsolicited(card_A(card, hooks[card]))
    elif c == 'ring':
        pin = w[1]
        if not (pin.isdigit() and len(pin) == 4):
            raise ValueError('PIN: 4 digits')
        unsolicited(frame(TEL, 'P', [int(d) for d in pin]))
    elif c == 'hangup':
        unsolicited(frame(TEL, 'Q'))
    elif c == 'input':
        k = int(w[1])
        if not 1 <= k <= 4:
            raise ValueError('input 1..4')
        m = 1 << k
        state['telin'] = state['telin'] | m if onoff(w[2]) else state['telin'] & ~m
        unsolicited(frame(TEL, 'A', [state['telin']]))
    elif c == 'cpuinput':
        k = int(w[1])
        if not 1 <= k <= 2:
            raise ValueError('cpuinput 1..2')
        m = 0x10 << (k - 1)
        state['cpuin'] = state['cpuin'] | m if onoff(w[2]) else state['cpuin'] & ~m
        unsolicited(frame(CPU, 'A', [0, 0, 0, 0, 0, state['cpuin']]))
    elif c == 'fault':
        card = int(w[1]) if len(w) > 1 else 1
        unsolicited(frame(card_address(card), 'S'))
    elif c == 'value':
        card, ch, v = int(w[1]), int(w[2]), int(w[3])
        if not (1 <= card <= 24 and 1 <= ch <= 12 and 0 <= v <= 255):
            raise ValueError('value CARD(1..24) CH(1..12) V(0..255)')
        values[(card, ch)] = v
    elif c == 'level':
        v = int(w[1])
        if not 0 <= v <= 255:
            raise ValueError('level 0..255')
        state['level'] = v
    elif c == 'silent':
        state['silent'] = onoff(w[1])
    elif c == 'badack':
        state['badack'] = onoff(w[1])
    elif c == 'raw':
        unsolicited(bytes(int(x, 16) for x in w[1:]))
    else:
        raise ValueError('unknown command')
    log('cmd:', line.strip())


def commands(stream):
    for line in stream:
        try:
            command(line)
        except (ValueError, IndexError) as e:
            log('bad command %r: %s' % (line.strip(), e))


def fifo_reader(path):
    if not os.path.exists(path):
        os.mkfifo(path)
    # Opened read-write so the stream never sees end-of-file when a writer closes.
    commands(os.fdopen(os.open(path, os.O_RDWR), 'r'))


if __name__ == '__main__':
    if len(sys.argv) < 2:
        sys.exit('usage: central.py SERIAL_PATH [COMMAND_FIFO]')
    fd = os.open(sys.argv[1], os.O_RDWR | os.O_NOCTTY)
    tty.setraw(fd)
    a = termios.tcgetattr(fd)
    a[4] = a[5] = termios.B9600
    termios.tcsetattr(fd, termios.TCSANOW, a)
    log('central: serial', sys.argv[1])
    threading.Thread(target=reader, daemon=True).start()
    threading.Thread(target=sender, daemon=True).start()
    if len(sys.argv) > 2:
        log('central: commands on FIFO', sys.argv[2])
        threading.Thread(target=fifo_reader, args=(sys.argv[2],), daemon=True).start()
    commands(sys.stdin)
    while True:      # stdin closed (e.g. started in the background): keep serving
        time.sleep(3600)
