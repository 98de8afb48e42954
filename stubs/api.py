"""Stand-in for the emergency platform's REST API, for runs and tests on this machine.

Users, orgs and geofences come from data.json beside this file; declared emergencies are kept in
memory. It listens on the address that DefaultAPIUrl2 names in src/App.config."""
import json, os, re, struct, sys, zlib
import xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlparse

HERE = os.path.dirname(os.path.abspath(__file__))
DATA = json.load(open(os.path.join(HERE, 'data.json')))
USERS = {u['UserID']: u for u in DATA['users']}
emergencies = []


def placeholder_png(size=64):
    """A plain grey square, the picture every user has here."""
    def chunk(kind, data):
        return struct.pack('>I', len(data)) + kind + data + struct.pack('>I', zlib.crc32(kind + data))
    rows = b''.join(b'\0' + b'\xc0' * size for _ in range(size))
    return (b'\x89PNG\r\n\x1a\n' + chunk(b'IHDR', struct.pack('>IIBBBBB', size, size, 8, 0, 0, 0, 0))
            + chunk(b'IDAT', zlib.compress(rows)) + chunk(b'IEND', b''))


class Handler(BaseHTTPRequestHandler):
    def send(self, status, body, kind='application/json'):
        data = body if isinstance(body, bytes) else json.dumps(body).encode()
        self.send_response(status)
        self.send_header('Content-Type', kind)
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def body(self):
        return json.loads(self.rfile.read(int(self.headers.get('Content-Length') or 0)) or b'{}')

    def route(self, pattern):
        self.match = re.fullmatch(pattern, urlparse(self.path).path)
        return self.match

    def do_GET(self):
        if self.route(r'/'):
            return self.send(200, {'status': 'up'})
        if self.route(r'/user-images/(\w+)\.png'):
            if self.match[1] in USERS:
                return self.send(200, placeholder_png(), 'image/png')
            return self.send(404, {'error': 'no such user'})
        if not self.route(r'/platform/(\w+)/(counts|orgs|orgs/(\w+)/geofences)'):
            return self.send(404, {'error': 'not found'})
        user = USERS.get(self.match[1])
        if user is None:
            return self.send(404, {'error': 'no such user'})
        if self.match[2] == 'counts':
            active = [e for e in emergencies if e['OrgID'] in user['Orgs']]
            return self.send(200, [{'Label': 'TotalEmergencies', 'Total': len(active)}])
        if self.match[2] == 'orgs':
            return self.send(200, [o for o in DATA['orgs'] if o['OrgID'] in user['Orgs']])
        if self.match[3] not in user['Orgs']:
            return self.send(404, {'error': 'not an org of this user'})
        return self.send(200, [{'GeofenceID': g['GeofenceID'], 'Name': g['Name']}
                               for g in DATA['geofences'] if g['OrgID'] == self.match[3]])

    def do_POST(self):
        request = self.body()
        if self.route(r'/login'):
            user = next((u for u in USERS.values() if u['Email'] == request.get('email')), None)
            if user is None or user['Password'] != request.get('password'):
                return self.send(401, {'error': 'unknown email or wrong password'})
            return self.send(200, {k: user[k] for k in
                                   ('UserKey', 'UserID', 'FullName', 'PhoneNumber', 'DeviceID', 'RegKey', 'Lat', 'Lon')})
        if not self.route(r'/platform/(\w+)/(emergencies|diagnostics)'):
            return self.send(404, {'error': 'not found'})
        user = USERS.get(self.match[1])
        if user is None:
            return self.send(404, {'error': 'no such user'})
        if self.match[2] == 'diagnostics':
            print('diagnostics from user', user['UserID'], json.dumps(request, indent=1), flush=True)
            return self.send(200, {'WANIPAddress': self.client_address[0]})
        if request.get('UserKey') != user['UserKey']:
            return self.send(401, {'error': 'wrong user key'})
        fence = next((g for g in DATA['geofences'] if g['GeofenceID'] == request.get('GeofenceID')), None)
        if request.get('OrgID') not in user['Orgs'] or fence is None or fence['OrgID'] != request['OrgID']:
            return self.send(400, {'error': 'the org or geofence is not this user\'s'})
        emergencies.append({k: request.get(k) for k in ('OrgID', 'GeofenceID', 'Lat', 'Lon')})
        return self.send(201, {'EmergencyID': len(emergencies)})

    def do_DELETE(self):
        if not self.route(r'/platform/emergencies'):
            return self.send(404, {'error': 'not found'})
        emergencies.clear()
        return self.send(200, {'cleared': True})


if __name__ == '__main__':
    config = ET.parse(os.path.join(HERE, '..', 'src', 'App.config'))
    url = urlparse(config.find(".//add[@key='DefaultAPIUrl2']").get('value'))
    try:
        server = ThreadingHTTPServer((url.hostname, url.port), Handler)
    except OSError as error:
        sys.exit(f'stand-in API not started at {url.netloc}: {error}')
    server.serve_forever()
