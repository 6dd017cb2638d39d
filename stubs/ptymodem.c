/* Stands in for the modem-control lines of a real serial port. A pseudo-terminal (socat's pty)
   has none, so Mono's SerialPort.Open fails when it sets RTS/DTR. Loaded with LD_PRELOAD, this
   answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC itself when the real ioctl fails with ENOTTY or
   EINVAL: RTS/DTR are kept as set, DSR and CD always read as on, and CTS reads as on unless the
   file named by PTYMODEM_CTS_OFF exists (a modem switched off).
   Build: gcc -shared -fPIC -o ptymodem.so ptymodem.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stdlib.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines = TIOCM_CTS | TIOCM_DSR | TIOCM_CAR;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl) real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int rc = real_ioctl(fd, request, arg);
    if (rc != -1 || (errno != ENOTTY && errno != EINVAL) || arg == 0) return rc;
    switch (request) {
    case TIOCMGET: {
        const char *off = getenv("PTYMODEM_CTS_OFF");
        int cts = off && access(off, F_OK) == 0 ? 0 : TIOCM_CTS;
        *(int *)arg = (lines & ~TIOCM_CTS) | cts | TIOCM_DSR | TIOCM_CAR;
        return 0;
    }
    case TIOCMSET: lines = *(int *)arg; return 0;
    case TIOCMBIS: lines |= *(int *)arg; return 0;
    case TIOCMBIC: lines &= ~*(int *)arg; return 0;
    }
    return rc;
}
