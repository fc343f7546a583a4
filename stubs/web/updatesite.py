#!/usr/bin/env python3
"""Stand-in for the brand's update web site (not the real site): a small HTTP server on 127.0.0.1.

  updatesite.py fill OUT SITE   fills the folder SITE from the built programs in OUT (the build's out/):
      DeviceSelector.exe and DeviceSelector.enc, each configurator Programs/<id>.exe as <id>.enc with
      <id>.txt, one small test firmware (Intel HEX) as <firmware id>.enc with .txt, APM.dat, DevSel.dat.
  updatesite.py serve SITE      serves SITE on 127.0.0.1 (port: third argument, default any free one;
      the first line printed is the port). A file is served by its name, whatever folder the address
      names, so the server also answers as an HTTP proxy (http_proxy) for the programs' own addresses.

The .enc files are in the file format the programs' DecodeByteArray (common/Info_Apm.vb) reads: 64-byte
blocks scrambled with its key, holding a marker, the stored file name, the size and the file. The key
is read from common/Info_Apm.vb as it stands.
"""
import http.server, os, re, sys

ROOT = os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "..")
SOURCE = open(os.path.join(ROOT, "common", "Info_Apm.vb")).read()
NEW_POS = [int(n) for n in re.findall(r"\d+", SOURCE.split("New_Pos() As Integer = New Integer()")[1].split("}")[0])]
MARKER = bytes(int(n) for n in re.findall(r"\d+", SOURCE.split("CheckFileType() As Byte = New Byte()")[1].split("}")[0]))
PASSWORD = re.search(r'Dim Password As String = "(.*)"', SOURCE).group(1)

# The test firmware: model id 022173-09 (the meter stand-in's default), one revision above its R10.
FIRMWARE, FIRMWARE_MODEL = "022173-09-R11", "022121-00-R10"


def key():
    # Get_Key: the password, doubled until 64 bytes long.
    k = [ord(c) for c in PASSWORD] + [0] * 129
    n, i = len(PASSWORD), 63
    while n < 64:
        for j in range(n - 1, -1, -1):
            b = (i ^ ((k[j] + i) & 255)) * 2
            k[n + j] = (b + 1 if b > 255 else b) & 255
            i = (i + 1) % 256
        n *= 2
    return k[:64]


def encode(name, data):
    plain = MARKER + bytes([len(name)]) + name.encode() + bytes([len(str(len(data)))]) + str(len(data)).encode() + data
    plain += bytes(-len(plain) % 64)
    k, out = key(), bytearray()
    for block in range(len(plain) // 64):
        w = list(plain[block * 64:block * 64 + 64])
        # Decode runs New_Pos(counter) rounds of Decode_KeyBit then Decode_Reorder: undo them in turn.
        for _ in range(NEW_POS[block % 64]):
            t = [0] * 64
            for i in range(64):
                t[NEW_POS[i]] = w[i]
            for i in range(0, 64, 2):
                swap = k[i] ^ k[i + 1]  # Decode_KeyBit swaps the pair's bits where its two key bytes differ
                b0, b1 = t[i], t[i + 1]
                t[i], t[i + 1] = (b0 & ~swap | b1 & swap) & 255, (b1 & ~swap | b0 & swap) & 255
            w = t
        out += bytes(w)
    return bytes(out)


def hex_record(address, kind, data):
    rec = bytes([len(data), address >> 8, address & 255, kind]) + data
    return ":" + (rec + bytes([-sum(rec) & 255])).hex().upper() + "\r\n"


def firmware():
    # 256 bytes from address 0: byte 10 is the family (8 = Gen II, else Gen IV), the id at 0x20.
    image = bytearray(range(256))
    image[10] = 4
    image[0x20:0x2D] = FIRMWARE.encode()
    return ("".join(hex_record(a, 0, image[a:a + 16]) for a in range(0, 256, 16)) + hex_record(0, 1, b"")).encode()


def product_version(exe):
    data = open(exe, "rb").read()
    at = data.find("ProductVersion".encode("utf-16-le")) + 30
    at += at % 4
    return data[at:data.find(b"\0\0", at) + 1].decode("utf-16-le")


def fill(out, site):
    os.makedirs(site, exist_ok=True)
    put = lambda name, data: open(os.path.join(site, name), "wb").write(data)
    selector = open(os.path.join(out, "Programs", "DeviceSelector.exe"), "rb").read()
    put("DeviceSelector.exe", selector)
    put("DeviceSelector.enc", encode("DeviceSelector.exe", selector))
    put("DevSel.dat", (product_version(os.path.join(out, "Programs", "DeviceSelector.exe")) + "\r\n").encode())
    lines = ["Firmware      Software         Description         FSD"]
    for exe in sorted(os.listdir(os.path.join(out, "Programs"))):
        if not re.fullmatch(r"0\d{5}-\d\d-R\d\d-\d\d\.exe", exe):
            continue
        model = exe[:16]
        text = open(os.path.join(out, "Programs", model + ".txt")).read().strip()
        description = ("APM " + text.replace("Dorderia ", "").replace(" APM Configurator", ""))[:20]
        put(model + ".enc", encode(exe, open(os.path.join(out, "Programs", exe), "rb").read()))
        put(model + ".txt", description.encode())
        fw = FIRMWARE if model.startswith(FIRMWARE_MODEL) else " " * 13
        lines.append("%-13s %-16s %-20s%sYN" % (fw, model, description, "Y" if fw.strip() else "N"))
        if fw.strip():
            put(fw + ".enc", encode(fw + ".hex", firmware()))
            put(fw + ".txt", description.encode())
    put("APM.dat", ("\r\n".join(lines) + "\r\n").encode())


class Site(http.server.BaseHTTPRequestHandler):
    def log_message(self, *args):
        pass

    def do_GET(self):
        path = os.path.join(self.server.site, self.path.split("?")[0].rsplit("/", 1)[-1])
        if not os.path.isfile(path):
            return self.send_error(404)
        data = open(path, "rb").read()
        self.send_response(200)
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


if __name__ == "__main__":
    if sys.argv[1] == "fill":
        fill(sys.argv[2], sys.argv[3])
    else:
        server = http.server.ThreadingHTTPServer(("127.0.0.1", int(sys.argv[3]) if len(sys.argv) > 3 else 0), Site)
        server.site = sys.argv[2]
        print(server.server_address[1], flush=True)
        server.serve_forever()
