/* Stand-in part of the simulated GSM modem (stubs/GsmModem): an LD_PRELOAD library.
 * A pseudo-terminal has no modem-control lines, so the kernel refuses TIOCMGET/TIOCMSET/
 * TIOCMBIS/TIOCMBIC on it ("Inappropriate ioctl for device"), and Mono's SerialPort.Open fails
 * when it sets DTR/RTS. Loaded into the program (or test) process, this library lets those
 * ioctls succeed on a terminal that refuses them; TIOCMGET then reports DTR/RTS/CTS/DSR/CD up.
 * Every other ioctl, and these on real serial ports, go to the C library unchanged.
 * Build: gcc -shared -fPIC -O2 -o ptyioctl.so ptyioctl.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc, err;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    err = errno;
    if (rc == -1 && (err == ENOTTY || err == EINVAL) && isatty(fd)) {
        switch (request) {
        case TIOCMGET:
            if (arg)
                *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
            return 0;
        case TIOCMSET:
        case TIOCMBIS:
        case TIOCMBIC:
            return 0;
        }
    }
    errno = err;
    return rc;
}
