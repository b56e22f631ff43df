#!/usr/bin/env python3
"""Writes the .resx files that the forms' designers read through ComponentResourceManager,
and My/Resources/Resources.resx for the names My.Resources declares.

Run from anywhere:  python3 001_ZenvaNor/tools/make_resx.py
For each designer of 001_ZenvaNor/src and 002_ConvertUtility/src that reads resources, it writes
X.resx beside X.vb (so the SDK names the manifest resource RootNamespace.X, as GetType(X) asks)
with every key the designer reads:
  - icons ($this.Icon, *.Icon): a blank 16+32 px icon
  - pictures (*.Image, *.BackgroundImage, *.gCursorImage): a blank picture of the control's Size
  - texts (*.Text): the Spanish texts in TEXTS below
  - ImageList1.ImageStream and TextShadower1.Offset: BinaryFormatter payloads (see BLOBS)
The art is missing from the project, so every picture is a blank placeholder.
"""
import base64, os, re, struct, sys, zlib
from xml.sax.saxutils import escape

ROOT = os.path.abspath(os.path.join(os.path.dirname(__file__), '..', '..'))
SRC = [os.path.join(ROOT, '001_ZenvaNor', 'src'), os.path.join(ROOT, '002_ConvertUtility', 'src')]

# ---------------------------------------------------------------- blank art
def png(w, h):
    """Fully transparent RGBA PNG of w x h."""
    w, h = max(1, w), max(1, h)
    raw = b''.join(b'\x00' + b'\x00\x00\x00\x00' * w for _ in range(h))
    def chunk(t, d):
        c = struct.pack('>I', len(d)) + t + d
        return c + struct.pack('>I', zlib.crc32(t + d) & 0xffffffff)
    return (b'\x89PNG\r\n\x1a\n' + chunk(b'IHDR', struct.pack('>IIBBBBB', w, h, 8, 6, 0, 0, 0))
            + chunk(b'IDAT', zlib.compress(raw, 9)) + chunk(b'IEND', b''))

def ico(sizes=(16, 32)):
    """Blank icon with one 32-bpp BMP-based image per size (Mono's Icon reads these)."""
    imgs = []
    for n in sizes:
        xor = b'\x00\x00\x00\x00' * n * n
        andm = b'\xff' * (((n + 31) // 32) * 4 * n)      # all transparent
        bih = struct.pack('<IiiHHIIiiII', 40, n, n * 2, 1, 32, 0, len(xor) + len(andm), 0, 0, 0, 0)
        imgs.append((n, bih + xor + andm))
    out = struct.pack('<HHH', 0, 1, len(imgs))
    off = 6 + 16 * len(imgs)
    for n, img in imgs:
        out += struct.pack('<BBBBHHII', n % 256, n % 256, 0, 0, 1, 32, len(img), off)
        off += len(img)
    return out + b''.join(img for _, img in imgs)

# BinaryFormatter payloads, made once by a throwaway VB program run under mono:
#  - an ImageListStreamer of 157 blank 16x16 32-bpp images (ImageList.ImageStream, serialized)
#  - a System.Drawing.PointF(1, 1)
BLOBS = {}
BLOBS_FILE = os.path.join(os.path.dirname(__file__), 'resx_blobs.txt')
for line in open(BLOBS_FILE):
    if '=' in line and not line.startswith('#'):
        k, v = line.strip().split('=', 1)
        BLOBS[k] = v

# ---------------------------------------------------------------- texts
from resx_texts import TEXTS   # {(ClassName): {key: text}}  (tools/resx_texts.py)

# ---------------------------------------------------------------- resx writer
HEAD = '''<?xml version="1.0" encoding="utf-8"?>
<root>
  <resheader name="resmimetype">
    <value>text/microsoft-resx</value>
  </resheader>
  <resheader name="version">
    <value>2.0</value>
  </resheader>
  <resheader name="reader">
    <value>System.Resources.ResXResourceReader, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value>
  </resheader>
  <resheader name="writer">
    <value>System.Resources.ResXResourceWriter, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value>
  </resheader>
  <assembly alias="System.Drawing" name="System.Drawing, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" />
'''

def b64lines(data):
    s = base64.b64encode(data).decode() if isinstance(data, bytes) else data
    return '\n'.join('        ' + s[i:i + 80] for i in range(0, len(s), 80))

def entry(name, kind, value):
    n = escape(name, {'"': '&quot;'})
    if kind == 'string':
        # a CR is written as a character reference: XML readers turn a raw CR LF into LF
        return '  <data name="%s" xml:space="preserve">\n    <value>%s</value>\n  </data>\n' % (n, escape(value).replace('\r', '&#13;'))
    if kind == 'icon':
        t, mime = 'System.Drawing.Icon, System.Drawing', 'application/x-microsoft.net.object.bytearray.base64'
    elif kind == 'bitmap':
        t, mime = 'System.Drawing.Bitmap, System.Drawing', 'application/x-microsoft.net.object.bytearray.base64'
    elif kind == 'binary':
        return ('  <data name="%s" mimetype="application/x-microsoft.net.object.binary.base64">\n    <value>\n%s\n</value>\n  </data>\n'
                % (n, b64lines(value)))
    return '  <data name="%s" type="%s" mimetype="%s">\n    <value>\n%s\n</value>\n  </data>\n' % (n, t, mime, b64lines(value))

def write_resx(path, entries):
    body = HEAD + ''.join(entry(*e) for e in entries) + '</root>\n'
    with open(path, 'w', encoding='utf-8', newline='\r\n') as f:
        f.write(body)

# ---------------------------------------------------------------- designers
CRM = re.compile(r'ComponentResourceManager\(GetType\((\w+)\)\)', re.I)
GET = re.compile(r'resources\.(GetObject|GetString)\("([^"]+)"\)(?:\s*\)?\s*,\s*([\w.]+))?', re.I)

def control_size(text, ctrl):
    m = re.search(r'^\s*(?:Me\.)?' + re.escape(ctrl) + r'\.Size\s*=\s*New System\.Drawing\.Size\((\d+),\s*(\d+)\)', text, re.M)
    if m:
        return int(m.group(1)), int(m.group(2))
    m = re.search(r'^\s*(?:Me\.)?' + re.escape(ctrl) + r'\.ClientSize\s*=\s*New System\.Drawing\.Size\((\d+),\s*(\d+)\)', text, re.M)
    return (int(m.group(1)), int(m.group(2))) if m else None

def keys_of(text):
    out = []
    for line in text.splitlines():
        for m in GET.finditer(line):
            key = m.group(2)
            if m.group(1).lower() == 'getstring':
                out.append((key, 'string', None)); continue
            cast = re.search(r'CType\(resources\.GetObject\("' + re.escape(key) + r'"\)\s*,\s*([\w.]+)\)', line, re.I)
            typ = cast.group(1) if cast else ''
            out.append((key, 'object', typ))
    return out

def main():
    missing = []
    written = []
    for src in SRC:
        for fn in sorted(os.listdir(src)):
            if not fn.lower().endswith('.vb'):
                continue
            text = open(os.path.join(src, fn), encoding='utf-8-sig', errors='replace').read()
            m = CRM.search(text)
            if not m:
                continue
            cls = m.group(1)
            keys = keys_of(text)
            if not keys:
                continue
            main_vb = [f for f in os.listdir(src) if f.lower() == cls.lower() + '.vb']
            if not main_vb:
                print('no %s.vb beside %s' % (cls, fn)); continue
            entries = []
            texts = TEXTS.get(cls, {})
            for key, kind, typ in keys:
                ctrl, prop = key.rsplit('.', 1)
                if kind == 'string':
                    if key not in texts:
                        missing.append('%s %s' % (cls, key))
                    entries.append((key, 'string', texts.get(key, '')))
                elif typ.endswith('Drawing.Icon'):
                    entries.append((key, 'icon', ico()))
                elif typ.endswith('ImageListStreamer'):
                    entries.append((key, 'binary', BLOBS['ImageListStreamer157x16']))
                elif typ.endswith('PointF'):
                    entries.append((key, 'binary', BLOBS['PointF1x1']))
                elif typ.endswith('Image') or typ.endswith('Bitmap'):
                    size = control_size(text, ctrl)
                    if prop == 'gCursorImage' or size is None:
                        size = (32, 32)
                    entries.append((key, 'bitmap', png(*size)))
                else:
                    raise SystemExit('unknown resource %s %s %s' % (fn, key, typ))
            out = os.path.join(src, os.path.splitext(main_vb[0])[0] + '.resx')
            write_resx(out, entries)
            written.append(os.path.relpath(out, ROOT))

    # My.Resources (manifest ZenvaNor.Resources): bitmaps sized as the controls that show them.
    myres = [('document-pencil-icon', (32, 32)), ('FlechaAzulDerecha', (31, 18)),
             ('FlechaHaciaDerechaN', (31, 18)), ('NMPR27-Acerca 2026-06-14-V2', (318, 363)),
             ('NMPR27-Opening 2026-06-14-V2', (600, 350)), ('OK', (32, 32)), ('Tool', (32, 32)),
             ('Tutoriales', (77, 60))]
    out = os.path.join(SRC[0], 'My', 'Resources', 'Resources.resx')
    write_resx(out, [(n, 'bitmap', png(*s)) for n, s in myres])
    written.append(os.path.relpath(out, ROOT))
    for w in written:
        print('wrote', w)
    if missing:
        print('texts missing:', *missing, sep='\n  ')

if __name__ == '__main__':
    main()
