/* Stand-in for a real serial port's driver: an LD_PRELOAD library that lets Mono's
 * System.IO.Ports.SerialPort open a pty (socat pty pair) at 250000 baud.
 * Mono sets a non-standard rate with TIOCGSERIAL/TIOCSSERIAL and reads the modem lines with
 * TIOCMGET; a pty answers ENOTTY to these. This wrapper calls the real ioctl and, where one of
 * TIOCGSERIAL, TIOCSSERIAL, TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC fails with ENOTTY, returns 0
 * instead, zeroing what the caller asked to be filled in (the serial_struct of TIOCGSERIAL, the
 * int of TIOCMGET); the set requests only read their argument, so it is left as it was.
 * Build: gcc -shared -fPIC -O2 -o ptyshim.so ptyshim.c -ldl
 * Use:   LD_PRELOAD=/path/ptyshim.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <linux/serial.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCGSERIAL:
            if (arg) memset(arg, 0, sizeof(struct serial_struct));
            return 0;
        case TIOCMGET:
            if (arg) memset(arg, 0, sizeof(int));
            return 0;
        case TIOCSSERIAL:
        case TIOCMSET:
        case TIOCMBIS:
        case TIOCMBIC:
            return 0;
        }
    }
    return rc;
}
