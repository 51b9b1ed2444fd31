#!/usr/bin/env python3
"""Stand-in for the launcher's two update servers (PT-BR and EU).

Lays out a PRD and a DEV tree with data of their own and serves both with
`python3 -m http.server` on 127.0.0.1:PORT, so the bases are http://127.0.0.1:PORT/PRD/ and
http://127.0.0.1:PORT/DEV/.   Usage: update-server.py PORT [FOLDER]
"""
import base64, hashlib, os, shutil, struct, subprocess, sys, zlib

HERE = os.path.dirname(os.path.abspath(__file__))


def png(path, w, h, *colours):
    """Vertical stripes of the given colours: each image's content tells which it is."""
    row = b''.join(bytes(colours[x * len(colours) // w]) for x in range(w))
    raw = b''.join(b'\0' + row for _ in range(h))
    chunk = lambda t, d: struct.pack('>I', len(d)) + t + d + struct.pack('>I', zlib.crc32(t + d))
    with open(path, 'wb') as f:
        f.write(b'\x89PNG\r\n\x1a\n' + chunk(b'IHDR', struct.pack('>IIBBBBB', w, h, 8, 2, 0, 0, 0))
                + chunk(b'IDAT', zlib.compress(raw)) + chunk(b'IEND', b''))


def tree(root, name, port, version, client_files, banner_colours, client_exe):
    base = os.path.join(root, name)
    os.makedirs(base)
    for rel, text in client_files.items():
        os.makedirs(os.path.dirname(os.path.join(base, 'Client', rel)), exist_ok=True)
        with open(os.path.join(base, 'Client', rel), 'w') as f:
            f.write(text)
    md5 = lambda rel: base64.b64encode(hashlib.md5(open(os.path.join(base, 'Client', rel), 'rb').read()).digest()).decode()
    with open(os.path.join(base, 'fileUpdate.txt'), 'w') as f:
        f.write(''.join(rel + '\n' for rel in client_files))
    with open(os.path.join(base, 'fileUpdate2.txt'), 'w') as f:
        f.write(''.join(f'{rel} -- {md5(rel)}\n' for rel in client_files))
    with open(os.path.join(base, 'fileVersion.inf'), 'w') as f:
        f.write(version + '\n')
    white = (255, 255, 255)
    png(os.path.join(base, 'server1.png'), 58, 51, (0, 160, 0))
    png(os.path.join(base, 'server2.png'), 58, 51, (0, 0, 200))
    png(os.path.join(base, 'server1-s.png'), 58, 51, (0, 160, 0), white)
    png(os.path.join(base, 'server2-s.png'), 58, 51, (0, 0, 200), white)
    png(os.path.join(base, 'logo.png'), 84, 51, (200, 0, 0), white, (200, 0, 0))
    lines = []
    for i, colour in enumerate(banner_colours, 1):
        png(os.path.join(base, f'banner{i}.png'), 778, 243, colour, white)
        lines.append(f'http://127.0.0.1:{port}/{name}/banner{i}.png|https://aurora.example/{name}/news{i}')
    with open(os.path.join(base, 'banners.inf'), 'w') as f:
        f.write('\n'.join(lines) + '\n')
    # The installer: a split zip (Instalador.z01 + Instalador.zip) holding bin/client.exe.
    stage = os.path.join(root, 'stage-' + name)
    os.makedirs(os.path.join(stage, 'bin'))
    shutil.copy(client_exe, os.path.join(stage, 'bin', 'client.exe'))
    with open(os.path.join(stage, 'filler.bin'), 'wb') as f:
        f.write(os.urandom(100 * 1024))
    subprocess.run(['zip', '-q', '-r', '-s', '64k', os.path.join(base, 'Instalador.zip'), 'bin', 'filler.bin'],
                   cwd=stage, check=True)
    shutil.rmtree(stage)


def main():
    port = sys.argv[1]
    root = os.path.abspath(sys.argv[2] if len(sys.argv) > 2 else '/tmp/aurora-update-server')
    client = os.path.join(HERE, 'client')
    subprocess.run(['dotnet', 'build', '-nologo', '-v', 'q', client], check=True, stdout=subprocess.DEVNULL)
    client_exe = os.path.join(client, 'bin', 'client.exe')
    shutil.rmtree(root, ignore_errors=True)
    tree(root, 'PRD', port, '15', {'client.ini': 'server=PRD\n', 'data/world.dat': 'PRD world\n'},
         [(200, 40, 40), (230, 140, 0)], client_exe)
    tree(root, 'DEV', port, '27', {'client.ini': 'server=DEV\n', 'data/world.dat': 'DEV world\n',
                                   'data/eu-only.dat': 'listed only on the EU server\n'},
         [(120, 0, 160), (0, 140, 140)], client_exe)
    print(f'serving http://127.0.0.1:{port}/PRD/ and http://127.0.0.1:{port}/DEV/', flush=True)
    os.execvp(sys.executable, [sys.executable, '-m', 'http.server', port, '--bind', '127.0.0.1', '--directory', root])


if __name__ == '__main__':
    main()
