# Writes the forms' .resx files and My Project/Resources.resx with blank placeholder art (the original art is not
# available): for every resources.GetObject("key") a form's InitializeComponent reads, a 16x16 transparent Bitmap or
# Icon, a PointF (0, 0), or an ImageListStreamer with as many blank 16x16 images as the designer's SetKeyName calls.
# Non-string entries are built here byte by byte (Mono cannot serialize an ImageListStreamer): a PNG/ICO byte array,
# or a BinaryFormatter (MS-NRBF) payload. The projects build them with GenerateResourceUsePreserializedResources and
# read them with System.Resources.Extensions. Run from the repo root: python3 tools/mkresx.py
import base64, re, struct, zlib

def png(w=16, h=16):
    ch = lambda t, d: struct.pack('>I', len(d)) + t + d + struct.pack('>I', zlib.crc32(t + d))
    raw = (b'\0' + b'\0' * 4 * w) * h
    return b'\x89PNG\r\n\x1a\n' + ch(b'IHDR', struct.pack('>IIBBBBB', w, h, 8, 6, 0, 0, 0)) + \
        ch(b'IDAT', zlib.compress(raw, 9)) + ch(b'IEND', b'')

def ico():  # one 16x16 1bpp image whose AND mask makes every pixel transparent
    dib = struct.pack('<IiiHHIIiiII', 40, 16, 32, 1, 1, 0, 0, 0, 0, 0, 0) + b'\0\0\0\0\xff\xff\xff\0' + \
        b'\0' * 64 + b'\xff\xff\0\0' * 16
    return struct.pack('<HHHBBBBHHII', 0, 1, 1, 16, 16, 0, 0, 1, 1, len(dib), 22) + dib

def lps(s):  # MS-NRBF LengthPrefixedString
    b, n, o = s.encode(), len(s.encode()), b''
    while True:
        o += bytes([(n & 0x7f) | (0x80 if n > 0x7f else 0)]); n >>= 7
        if not n: return o + b

def nrbf(lib, cls, members, values):  # one ClassWithMembersAndTypes record; members: (name, BinaryType, info)
    return b'\0' + struct.pack('<iiii', 1, -1, 1, 0) + b'\x0c' + struct.pack('<i', 2) + lps(lib) + \
        b'\x05' + struct.pack('<i', 1) + lps(cls) + struct.pack('<i', len(members)) + \
        b''.join(lps(m[0]) for m in members) + bytes(m[1] for m in members) + \
        b''.join(m[2] for m in members) + struct.pack('<i', 2) + values + b'\x0b'

DRAWING = 'System.Drawing, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a'
FORMS = 'System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089'

def pointf(x=0.0, y=0.0):
    return nrbf(DRAWING, 'System.Drawing.PointF', [('x', 0, b'\x0b'), ('y', 0, b'\x0b')], struct.pack('<ff', x, y))

def bmp(w, h, bpp, fill):
    pal = b'\0\0\0\0\xff\xff\xff\0' if bpp == 1 else b''
    px, off = bytes([fill]) * ((w * bpp + 31) // 32 * 4 * h), 54 + len(pal)
    return b'BM' + struct.pack('<IHHI', off + len(px), 0, 0, off) + \
        struct.pack('<IiiHHIIiiII', 40, w, h, 1, bpp, 0, 0, 0, 0, 0, 0) + pal + px

def rle(d):  # (count, byte) pairs, as ImageListStreamer's "MSFt" data holds them
    o, i = bytearray(), 0
    while i < len(d):
        j = i
        while j < len(d) and j - i < 255 and d[j] == d[i]: j += 1
        o += bytes([j - i, d[i]]); i = j
    return bytes(o)

def imagestream(n):  # "MSFt" + RLE(image list header, 16 x 16n 32bpp strip, all-set 1bpp mask = transparent)
    hdr = b'IL' + struct.pack('<HHHHHHIH4h', 0x101, n, n, 1, 16, 16, 0xffffffff, 0, -1, -1, -1, -1)
    data = b'MSFt' + rle(hdr + bmp(16, 16 * n, 32, 0) + bmp(16, 16 * n, 1, 0xff))
    return nrbf(FORMS, 'System.Windows.Forms.ImageListStreamer', [('Data', 7, b'\x02')],
                b'\x09' + struct.pack('<i', 3) + b'\x0f' + struct.pack('<ii', 3, len(data)) + b'\x02' + data)

HEAD = '''<?xml version="1.0" encoding="utf-8"?>
<root>
  <!-- Blank placeholder art written by tools/mkresx.py. -->
  <resheader name="resmimetype"><value>text/microsoft-resx</value></resheader>
  <resheader name="version"><value>2.0</value></resheader>
  <resheader name="reader"><value>System.Resources.ResXResourceReader, %s</value></resheader>
  <resheader name="writer"><value>System.Resources.ResXResourceWriter, %s</value></resheader>
''' % (FORMS, FORMS)
BYTES = '  <data name="%s" type="System.Drawing.%s, System.Drawing" mimetype="application/x-microsoft.net.object.bytearray.base64"><value>%s</value></data>\n'
BINARY = '  <data name="%s" type="%s" mimetype="application/x-microsoft.net.object.binary.base64"><value>%s</value></data>\n'
b64 = lambda b: base64.b64encode(b).decode()

def entry(key, typ, src):
    if typ == 'System.Drawing.Image': return BYTES % (key, 'Bitmap', b64(png()))
    if typ == 'System.Drawing.Icon': return BYTES % (key, 'Icon', b64(ico()))
    if typ == 'System.Drawing.PointF': return BINARY % (key, 'System.Drawing.PointF, System.Drawing', b64(pointf()))
    if typ == 'System.Windows.Forms.ImageListStreamer':
        lst = re.escape(key[:-len('.ImageStream')])
        n = 1 + max(int(i) for i in re.findall(r'Me\.%s\.Images\.SetKeyName\((\d+),' % lst, src))
        return BINARY % (key, 'System.Windows.Forms.ImageListStreamer, System.Windows.Forms', b64(imagestream(n)))
    raise ValueError(typ)

FORMS_SRC = {'001_lorviNor/src/eDMainF.resx': '001_lorviNor/src/eDMainF.2.vb',
             '001_lorviNor/src/eDKProjectPanelGAF.resx': '001_lorviNor/src/eDKProjectPanelGAF.Designer.vb',
             '001_lorviNor/src/eDCubicleLibraryF.resx': '001_lorviNor/src/eDCubicleLibraryF.Designer.vb',
             '002_lorviNorSetup/src/eDSMainSetup.resx': '002_lorviNorSetup/src/eDSMainSetup.Designer.vb'}
for resx, vb in FORMS_SRC.items():
    src = open(vb, encoding='utf-8-sig').read()
    keys = dict(re.findall(r'resources\.GetObject\("([^"]+)"\), ([\w.]+)\)', src))
    with open(resx, 'w', newline='\n') as f:
        f.write(HEAD + ''.join(entry(k, t, src) for k, t in keys.items()) + '</root>\n')
with open('001_lorviNor/src/My Project/Resources.resx', 'w', newline='\n') as f:
    f.write(HEAD + ''.join(BYTES % (k, 'Bitmap', b64(png())) for k in ('dradaRio', 'dradaRio16')) + '</root>\n')
