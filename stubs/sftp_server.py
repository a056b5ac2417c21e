#!/usr/bin/python3
"""Stand-in for the gym's file server: an SFTP server (paramiko) that serves one folder as "/".

Usage: sftp_server.py FOLDER [PORT]   (listens on 127.0.0.1, port 22 by default)
It takes user root with the password that the program sends.
"""
import os
import socket
import sys
import threading

import paramiko

USER, PASSWORD = "root", "<SFTP_PASSWORD>"
ROOT = os.path.realpath(sys.argv[1])
PORT = int(sys.argv[2]) if len(sys.argv) > 2 else 22
HOST_KEY = paramiko.RSAKey.generate(2048)


def local(path):
    return os.path.join(ROOT, os.path.normpath("/" + path).lstrip("/"))


def answer(action):
    """What action returns, or the SFTP error code of the OSError that it raises."""
    try:
        return action()
    except OSError as error:
        return paramiko.SFTPServer.convert_errno(error.errno)


def result(action):
    return answer(lambda: action() or paramiko.SFTP_OK)


class Handle(paramiko.SFTPHandle):
    def stat(self):
        return answer(lambda: paramiko.SFTPAttributes.from_stat(os.fstat(self.readfile.fileno())))


class Folder(paramiko.SFTPServerInterface):
    def list_folder(self, path):
        folder = local(path)
        return answer(lambda: [paramiko.SFTPAttributes.from_stat(os.lstat(os.path.join(folder, name)), name)
                               for name in os.listdir(folder)])

    def stat(self, path):
        return answer(lambda: paramiko.SFTPAttributes.from_stat(os.stat(local(path))))

    lstat = stat

    def open(self, path, flags, attr):
        def opened():
            fd = os.open(local(path), flags | getattr(os, "O_BINARY", 0), 0o644)
            mode = "rb" if flags & (os.O_WRONLY | os.O_RDWR) == 0 else \
                ("ab" if flags & os.O_APPEND else ("r+b" if flags & os.O_RDWR else "wb"))
            handle = Handle(flags)
            handle.filename = local(path)
            handle.readfile = handle.writefile = os.fdopen(fd, mode)
            return handle
        return answer(opened)

    def remove(self, path):
        return result(lambda: os.remove(local(path)))

    def rename(self, oldpath, newpath):
        return result(lambda: os.rename(local(oldpath), local(newpath)))

    def mkdir(self, path, attr):
        return result(lambda: os.mkdir(local(path)))

    def rmdir(self, path):
        return result(lambda: os.rmdir(local(path)))

    def chattr(self, path, attr):
        return paramiko.SFTP_OK


class Login(paramiko.ServerInterface):
    def get_allowed_auths(self, username):
        return "password"

    def check_auth_password(self, username, password):
        ok = username == USER and password == PASSWORD
        return paramiko.AUTH_SUCCESSFUL if ok else paramiko.AUTH_FAILED

    def check_channel_request(self, kind, chanid):
        if kind == "session":
            return paramiko.OPEN_SUCCEEDED
        return paramiko.OPEN_FAILED_ADMINISTRATIVELY_PROHIBITED


def serve(connection):
    transport = paramiko.Transport(connection)
    transport.add_server_key(HOST_KEY)
    transport.set_subsystem_handler("sftp", paramiko.SFTPServer, Folder)
    try:
        transport.start_server(server=Login())
    except (paramiko.SSHException, EOFError):
        transport.close()  # a client that only looked whether the port is open


def main():
    listener = socket.socket(socket.AF_INET, socket.SOCK_STREAM)
    listener.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    listener.bind(("127.0.0.1", PORT))
    listener.listen(20)
    print("serving", ROOT, "on 127.0.0.1 port", PORT, flush=True)
    while True:
        connection, _ = listener.accept()
        threading.Thread(target=serve, args=(connection,), daemon=True).start()


if __name__ == "__main__":
    main()
