/*
 * Stand-in for the modem lines of a serial port (not part of the program).
 * A pseudo-terminal has no modem lines, so the modem-line ioctls (TIOCMGET, TIOCMSET, TIOCMBIS,
 * TIOCMBIC) answer ENOTTY there and Mono's SerialPort.Open fails on a pty. Preloaded into mono
 * (LD_PRELOAD), this shim lets those calls succeed on a pty: TIOCMGET reports the lines last set
 * (DSR and CTS always on), the others record them and report a change of DTR on stderr (a pty
 * has no DTR line to look at). Every other ioctl passes through unchanged.
 * Build: gcc -shared -fPIC -o ptyshim.so ptyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stdio.h>
#include <sys/ioctl.h>

static int lines = TIOCM_DTR | TIOCM_RTS;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && (errno == ENOTTY || errno == EINVAL) && arg) {
        int old = lines;
        switch (request) {
        case TIOCMGET: *(int *)arg = lines | TIOCM_DSR | TIOCM_CTS; return 0;
        case TIOCMSET: lines = *(int *)arg; break;
        case TIOCMBIS: lines |= *(int *)arg; break;
        case TIOCMBIC: lines &= ~*(int *)arg; break;
        default: return rc;
        }
        if ((old ^ lines) & TIOCM_DTR)
            fprintf(stderr, "ptyshim: DTR %s\n", (lines & TIOCM_DTR) ? "on" : "off");
        return 0;
    }
    return rc;
}
