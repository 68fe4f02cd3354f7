#!/usr/bin/env python3
"""Writes the placeholder resources of 003_SHP240 (run from anywhere: python3 make_resources.py).

Makes src/Resources/* (plain PNGs, a blank icon, silent WAVs), src/Geluiden/Ringtone.WAV,
src/Time servers.txt, src/My/Resources/Resources.resx (names and types read from
Resources.Designer.vb), one .resx per form that reads resources, and src/Main.resx: the layout
of the main screen, which Main.Designer.vb only applies (ApplyResources) and never sets itself.
LedPic.ImageStream is kept from the existing Main.resx, or read from the base64 file given as the
first argument. It was made under Mono: an ImageList (16x16, Depth32Bit) of 11 plain images in the
order of the designer's SetKeyName calls (Off dark grey, On a colour per LED), its ImageStream
BinaryFormatter-serialized. Mono's ImageListStreamer needs its private fields image_size and
images set (by reflection) before it can serialize, and its RLE writer spoils the last run, which
is the mask's top row: each image has a transparent top row so that run holds the right value.
"""
import os, re, struct, sys, zlib
from xml.sax.saxutils import escape

SRC = os.path.normpath(os.path.join(os.path.dirname(os.path.abspath(__file__)), '..', 'src'))
RES = os.path.join(SRC, 'Resources')
DRAWING = 'System.Drawing, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a'
FORMS = 'System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089'
MSCORLIB = 'mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089'


# ---------------------------------------------------------------- placeholder files
def png(name, w, h, rgb, shape=None):
    """Plain colour PNG; with shape(x, y) -> bool it is transparent except where shape is true."""
    if shape is None:
        head, rows = struct.pack('>IIBBBBB', w, h, 8, 2, 0, 0, 0), b''.join(b'\0' + bytes(rgb) * w for _ in range(h))
        extra = b''
    else:  # palette: 0 = transparent, 1 = rgb
        head = struct.pack('>IIBBBBB', w, h, 8, 3, 0, 0, 0)
        rows = b''.join(b'\0' + bytes(1 if shape(x, y) else 0 for x in range(w)) for y in range(h))
        extra = chunk(b'PLTE', bytes((0, 0, 0)) + bytes(rgb)) + chunk(b'tRNS', b'\0')
    data = b'\x89PNG\r\n\x1a\n' + chunk(b'IHDR', head) + extra + chunk(b'IDAT', zlib.compress(rows, 9)) + chunk(b'IEND', b'')
    write(os.path.join(RES, name), data)


def chunk(kind, body):
    return struct.pack('>I', len(body)) + kind + body + struct.pack('>I', zlib.crc32(kind + body))


def ico(name, rgb):
    """16x16 32-bit icon, one opaque colour."""
    bmp = struct.pack('<IiiHHIIiiII', 40, 16, 32, 1, 32, 0, 0, 0, 0, 0, 0) + bytes(rgb[::-1] + (255,)) * 256 + b'\0' * 64
    write(os.path.join(RES, name), struct.pack('<HHH', 0, 1, 1) + struct.pack('<BBBBHHII', 16, 16, 0, 0, 1, 32, len(bmp), 22) + bmp)


def wav(path, seconds):
    """Silent 8 kHz mono 16-bit PCM."""
    n = int(8000 * seconds) * 2
    write(path, b'RIFF' + struct.pack('<I', 36 + n) + b'WAVEfmt ' + struct.pack('<IHHIIHH', 16, 1, 1, 8000, 16000, 2, 16)
          + b'data' + struct.pack('<I', n) + b'\0' * n)


def write(path, data):
    os.makedirs(os.path.dirname(path), exist_ok=True)
    with open(path, 'wb') as f:
        f.write(data)


def clock_hand(name, half_width, length, rgb):
    """376x376 like Main.TMPIMG, centre (188, 188), hand pointing to 12."""
    png(name, 376, 376, rgb, lambda x, y: abs(x - 188) <= half_width and 188 - length <= y <= 188 + half_width)


def make_files():
    grey, panel, key = (48, 48, 48), (90, 90, 90), (192, 192, 192)
    png('Blank16.png', 16, 16, grey)
    png('Blank22.png', 22, 22, grey)
    png('Panel510x312.png', 510, 312, panel)      # About.InfoPicture
    png('Panel264x317.png', 264, 317, panel)      # LTchoice.LtPanel (AutoSize)
    png('Panel294x341.png', 294, 341, panel)      # Password.PictureBox1 (AutoSize)
    png('Key101x63.png', 101, 63, key)            # About.OkButton (AutoSize)
    png('Key86x60.png', 86, 60, key)              # Password keys (AutoSize)
    png('Key81x51.png', 81, 51, key)              # GemisteOproepen.OkButton (AutoSize)
    png('Ruler275x22.png', 275, 22, (200, 200, 200))
    png('Pointer9x10.png', 9, 10, (255, 0, 0))
    png('Telefoon.png', 76, 60, (0, 160, 0))      # LokPic/CallerPic client area
    png('TelefoonHalt.png', 76, 60, (230, 120, 0))
    png('Loudspeaker.png', 76, 52, (0, 90, 200))  # GroupPic client area
    png('LoudspeakerFout.png', 76, 52, (200, 0, 0))
    png('TimeSyncOK.png', 24, 24, (0, 200, 0))
    png('TimeSyncBad.png', 24, 24, (200, 0, 0))
    clock_hand('ClockHour.png', 4, 100, (200, 200, 200))
    clock_hand('ClockMinute.png', 3, 150, (230, 230, 230))
    clock_hand('ClockSecond.png', 1, 170, (255, 0, 0))
    png('ClockCenter.png', 376, 376, (255, 0, 0), lambda x, y: (x - 188) ** 2 + (y - 188) ** 2 <= 64)
    ico('Blank.ico', (128, 128, 128))
    wav(os.path.join(RES, 'SilentShort.wav'), 0.2)
    wav(os.path.join(RES, 'SilentLoop.wav'), 1.0)
    wav(os.path.join(SRC, 'Geluiden', 'Ringtone.WAV'), 1.0)
    write(os.path.join(SRC, 'Time servers.txt'), b'127.0.0.1')  # split on CrLf: no line break, one entry


# ---------------------------------------------------------------- resx
HEADER = '''<?xml version="1.0" encoding="utf-8"?>
<root>
  <resheader name="resmimetype">
    <value>text/microsoft-resx</value>
  </resheader>
  <resheader name="version">
    <value>2.0</value>
  </resheader>
  <resheader name="reader">
    <value>System.Resources.ResXResourceReader, %(f)s</value>
  </resheader>
  <resheader name="writer">
    <value>System.Resources.ResXResourceWriter, %(f)s</value>
  </resheader>
  <assembly alias="System.Windows.Forms" name="%(f)s" />
  <assembly alias="System.Drawing" name="%(d)s" />
''' % {'f': FORMS, 'd': DRAWING}
TYPES = {'Point': 'System.Drawing.Point, System.Drawing', 'Size': 'System.Drawing.Size, System.Drawing',
         'Color': 'System.Drawing.Color, System.Drawing', 'Align': 'System.Drawing.ContentAlignment, System.Drawing',
         'Flat': 'System.Windows.Forms.FlatStyle, System.Windows.Forms',
         'Bool': 'System.Boolean, mscorlib', 'Int': 'System.Int32, mscorlib'}
FILETYPES = {'png': 'System.Drawing.Bitmap, ' + DRAWING, 'ico': 'System.Drawing.Icon, ' + DRAWING,
             'wav': 'System.IO.MemoryStream, ' + MSCORLIB}


def resx(path, entries):
    """entries: (name, kind, value); kind 'Text', 'File' (path relative to the resx), 'Binary'
    (base64 ImageListStreamer) or a TYPES key."""
    out = [HEADER]
    for name, kind, value in entries:
        if kind == 'Text':
            out.append('  <data name="%s" xml:space="preserve">\n    <value>%s</value>\n  </data>\n' % (escape(name), escape(value)))
        elif kind == 'File':
            ext = value.rsplit('.', 1)[1].lower()
            out.append('  <data name="%s" type="System.Resources.ResXFileRef, System.Windows.Forms">\n    <value>%s;%s</value>\n  </data>\n'
                       % (escape(name), escape(value), FILETYPES[ext]))
        elif kind == 'Binary':
            # No type attribute, as Visual Studio writes it: with one, Mono's ResXResourceReader gives null.
            out.append('  <data name="%s" mimetype="application/x-microsoft.net.object.binary.base64">\n'
                       '    <value>\n%s\n</value>\n  </data>\n' % (name, '\n'.join('        ' + value[i:i + 80] for i in range(0, len(value), 80))))
        else:
            if isinstance(value, tuple):
                value = '%d, %d' % value
            out.append('  <data name="%s" type="%s">\n    <value>%s</value>\n  </data>\n' % (escape(name), TYPES[kind], value))
    out.append('</root>\n')
    write(path, ''.join(out).replace('\n', '\r\n').encode('utf-8'))


def my_resources():
    src = open(os.path.join(SRC, 'My', 'Resources', 'Resources.Designer.vb'), encoding='utf-8', errors='replace').read()
    special = {'Hour': 'ClockHour.png', 'Minute': 'ClockMinute.png', 'Second': 'ClockSecond.png', 'center': 'ClockCenter.png',
               'telefoon': 'Telefoon.png', 'TelefoonHalt': 'TelefoonHalt.png', 'loudspeaker': 'Loudspeaker.png',
               'loudspeakerFout': 'LoudspeakerFout.png', 'TimeSyncOK1': 'TimeSyncOK.png', 'TimeSyncBad1': 'TimeSyncBad.png'}
    loops = ('Old_Fashion_www_freeringtones', 'SlowWhoop', 'Slowwhoop_x3', 'DIALTONE')   # ring, alarm, dial tone: 1 s
    entries = []
    for name, typ in re.findall(r'Friend ReadOnly Property (\w+)\(\) As System\.(?:Drawing|IO)\.(\w+)', src):
        if typ == 'Bitmap':
            f = special.get(name, 'Blank16.png')
        elif typ == 'Icon':
            f = 'Blank.ico'
        else:
            f = 'SilentLoop.wav' if name in loops else 'SilentShort.wav'
        entries.append((name, 'File', '..\\..\\Resources\\' + f))
    resx(os.path.join(SRC, 'My', 'Resources', 'Resources.resx'), entries)


def form_resources():
    f = lambda names, file: [(n, 'File', 'Resources\\' + file) for n in names]
    resx(os.path.join(SRC, 'About.resx'), f(['InfoPicture.BackgroundImage'], 'Panel510x312.png')
         + f(['OkButton.BackgroundImage', 'OkButton.Image'], 'Key101x63.png'))
    resx(os.path.join(SRC, 'Configuratie.resx'),
         f(['OpenSecondAlarm.Image', 'OpenCallTone.Image', 'OpenPreTone.Image', 'OpenWRToon.Image']
           + ['LTSndBut%d.Image' % i for i in range(1, 7)] + ['PictureBox%d.Image' % i for i in range(1, 5)], 'Blank16.png')
         + f(['AtomClockPicture.Image'], 'Blank22.png') + f(['Ruler.Image'], 'Ruler275x22.png')
         + f(['PointerLow.Image', 'PointerMiddle.Image', 'PointerHigh.Image'], 'Pointer9x10.png') + f(['$this.Icon'], 'Blank.ico'))
    resx(os.path.join(SRC, 'GemisteOproepen.resx'), f(['OkButton.Image'], 'Key81x51.png'))
    resx(os.path.join(SRC, 'LTchoice.resx'), f(['LtPanel.Image'], 'Panel264x317.png')
         + f(['LT%dButton.Image' % i for i in range(1, 7)] + ['ExitButton.Image'], 'Blank16.png'))
    resx(os.path.join(SRC, 'Password.resx'), f(['Knop%d.Image' % i for i in range(10)] + ['KnopEnter.Image', 'KnopBcksp.Image'], 'Key86x60.png')
         + f(['PictureBox1.Image'], 'Panel294x341.png'))
    resx(os.path.join(SRC, 'ProgramClosing.resx'), f(['$this.Icon'], 'Blank.ico'))


# ---------------------------------------------------------------- Main.resx: the main screen, 1280x1024
def main_layout():
    e = []

    def put(name, x, y, w, h, text=None, **props):
        e.append((name + '.Location', 'Point', (x, y)))
        e.append((name + '.Size', 'Size', (w, h)))
        if text is not None:
            e.append((name + '.Text', 'Text', text))
        for prop, (kind, value) in props.items():
            e.append((name + '.' + prop, kind, value))

    silver, white, hidden = ('Color', 'Silver'), ('Color', 'White'), ('Bool', 'False')
    # Top bar. SPKnoppen_MouseUp puts these buttons back at Top 1, Height 45; SetOrganisatie
    # draws a bitmap OrganisatiePic.Width x 43.
    put('SPKnopInfo', 4, 1, 100, 45, 'Info', BackColor=silver)
    put('SPKnopConfig', 108, 1, 100, 45, 'Configuratie', BackColor=silver)
    put('OrganisatiePic', 216, 2, 500, 43)
    put('AtomPicture', 852, 12, 24, 24)
    put('SPKnopMinimaliseer', 1060, 1, 105, 45, 'Minimaliseer', BackColor=silver)
    put('SPKnopAfsluiten', 1170, 1, 106, 45, 'Afsluiten', BackColor=silver)
    # Classroom tiles, two rows of 15. MainForm_Load keeps tiles 1 and 16 and places every
    # next tile (Loknr, LokPic, Loknm, MutePic) one step right of the one before it, the step
    # being (GroupPic15.Left - GroupPic1.Left) / 14; the groups move by the same step.
    step, left = 84, 13
    for row, top in ((0, 56), (1, 176)):
        for c in range(15):
            i, x = row * 15 + c + 1, left + c * step
            put('Loknr%d' % i, x, top, 56, 20)
            put('MutePic%d' % i, x + 60, top, 20, 20, BackColor=('Color', 'Orange'), Visible=hidden)
            put('LokPic%d' % i, x, top + 22, 80, 64)
            put('Loknm%d' % i, x, top + 88, 80, 20)
    put('PictureBox50', 8, 52, 1266, 236)   # background behind the tiles (ABPos), bottom of the z-order
    for c in range(15):
        put('GroupPic%d' % (c + 1), left + c * step, 300, 80, 56)
        put('Groupnm%d' % (c + 1), left + c * step, 358, 80, 20)
    # Page arrows and number.
    arrow = dict(FlatStyle=('Flat', 'Flat'), ForeColor=white)
    put('LeftPage', 13, 388, 60, 36, '<', **arrow)
    put('Label1', 80, 396, 50, 20, 'Pagina')
    put('PaginaNr', 132, 396, 30, 20)
    put('PaginaN', 166, 394, 40, 20)
    put('RightPage', 212, 388, 60, 36, '>', **arrow)
    put('LTText', 290, 396, 300, 20, Visible=hidden)
    # Waiting callers, six slots.
    put('Wachtrijpanel', 8, 434, 296, 436)   # background
    for k in range(6):
        y = 440 + k * 72
        put('CallerPic%d' % (k + 1), 13, y, 80, 64)
        put('CallerNr%d' % (k + 1), 99, y + 8, 80, 20)
        put('CallerName%d' % (k + 1), 99, y + 36, 200, 20)
    # Telephone: display, mute mark, keypad.
    put('Telefoonpanel', 314, 434, 322, 308)  # background
    put('DisplayNummer', 320, 440, 276, 30, 'Niet actief')
    put('TelMutePic', 602, 441, 28, 28, Visible=hidden)
    for k, key in enumerate(['1', '2', '3', '4', '5', '6', '7', '8', '9', 'Star', '0', 'Gate']):
        put('KnopTelNum' + key, 320 + (k % 3) * 92, 478 + (k // 3) * 66, 86, 60)
    # Command buttons, two rows of four, each with its LED left of it at Top + 4. The code moves
    # each pair together and keeps Spreek/Disconnect/Nood/Ontruiming on one Top and
    # Muziek/Lestijd/DagNacht/Telefoon on another.
    rows = ((440, [('SpreekComKnop', 'Spreken', 'SpreekLed', 'Lime'), ('DisconnectComKnop', 'Verbreken', 'AOLed', 'Lime'),
                   ('NoodComKnop', 'Nood', 'NoodLed', 'Red'), ('OntruimingComKnop', 'Ontruiming', 'OntruimingLed', 'Red')]),
            (524, [('MuziekComKnop', 'Muziek', 'MuzLed', 'Lime'), ('LestijdComKnop', 'Lestijd', 'LestijdLed', 'Lime'),
                   ('DagNachtComKnop', 'Dag/Nacht', 'DagNachtLed', 'Yellow'), ('TelefoonComKnop', 'Telefoon', 'TelefoonLed', 'Lime')]))
    for top, buttons in rows:
        for k, (button, text, led, colour) in enumerate(buttons):
            x = 666 + k * 158
            put(led, x - 20, top + 4, 16, 16, BackColor=('Color', colour))
            put(button, x, top, 130, 70, text, BackColor=('Color', 'DimGray'), ForeColor=white)
    # Status LEDs: buttons showing an image of LedPic (see the ImageIndex values in the code).
    for k, (name, text, index) in enumerate([('LijnFout', 'Lijnfout', 0), ('ToestelFout', 'Toestelfout', 2),
                                             ('ConfigFout', 'Configfout', 9), ('DataLed', 'Data', 5)]):
        put(name, 646 + k * 156, 602, 150, 36, text, BackColor=silver, ImageAlign=('Align', 'MiddleLeft'), ImageIndex=('Int', index))
    # Date and time under the LEDs: Password_Load opens the PIN dialog just above Tijd.
    put('Datum', 700, 680, 120, 18)
    put('Tijd', 700, 700, 120, 18)
    # Free square of Main.TMPIMG's size (376x376) for a clock; PictureBox67 (unused by the code) holds it.
    put('PictureBox67', 892, 644, 376, 376)
    put('NTPListBox', 700, 940, 150, 56, Visible=hidden)   # list of time servers, filled from "Time servers.txt"
    put('PlayAudio', 646, 980, 32, 32, Visible=hidden)      # the WAV player control
    # Menus and tray icon.
    for name, text in [('ConfiguratieToolStripMenuItem', 'Configuratie'), ('LestijdenToolStripMenuItem', 'Lestijden'),
                       ('ProgrammaAfsluitenToolStripMenuItem', 'Programma afsluiten'), ('PSH60120ToolStripMenuItem', 'SHP240'),
                       ('AfsluitenToolStripMenuItem', 'Afsluiten'), ('KnipPic', 'Knippen'), ('CopyPic', 'Kopiëren'), ('PastePic', 'Plakken')]:
        e.append((name + '.Size', 'Size', (180, 22)))
        e.append((name + '.Text', 'Text', text))
    for name in ('ToolStripMenuItem1', 'ToolStripMenuItem2'):
        e.append((name + '.Size', 'Size', (177, 6)))
    e.append(('NotifyIcon1.Icon', 'File', 'Resources\\Blank.ico'))
    e.append(('NotifyIcon1.Text', 'Text', 'SHP240'))
    e.append(('NotifyIcon1.Visible', 'Bool', 'True'))
    e.append(('$this.ClientSize', 'Size', (1280, 1024)))
    e.append(('$this.Text', 'Text', 'SHP240'))
    return e


def main_resources(b64):
    entries = main_layout()
    designer = open(os.path.join(SRC, 'Main.Designer.vb'), encoding='utf-8', errors='replace').read()
    applied = set(re.findall(r'ApplyResources\(Me\.?\w*, "([^"]+)"\)', designer))
    laid = {n.rsplit('.', 1)[0] for n, _, _ in entries}
    # Not on the form or sized by themselves: context menus, and two picture boxes never added.
    skip = {'RMleeg', 'RM_Main', 'RMSysTray', 'RMLokalen', 'PictureBox69', 'PictureBox70'}
    missing, unknown = applied - laid - skip, laid - applied
    if missing or unknown:
        sys.exit('layout mismatch: missing %s, unknown %s' % (sorted(missing), sorted(unknown)))
    entries.append(('LedPic.ImageStream', 'Binary', b64))
    resx(os.path.join(SRC, 'Main.resx'), entries)


def led_stream():
    if len(sys.argv) > 1:
        return ''.join(open(sys.argv[1]).read().split())
    old = open(os.path.join(SRC, 'Main.resx'), encoding='utf-8').read()
    m = re.search(r'name="LedPic\.ImageStream".*?<value>(.*?)</value>', old, re.S)
    return ''.join(m.group(1).split())


if __name__ == '__main__':
    b64 = led_stream()
    make_files()
    my_resources()
    form_resources()
    main_resources(b64)
