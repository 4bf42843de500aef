/* Stand-in for a cable's modem lines, loaded with LD_PRELOAD. A pseudo-terminal has no DTR, RTS,
 * DSR, CTS or CD, and refuses the modem ioctls with ENOTTY; the program sets DTR and RTS and waits
 * for DSR or CTS after every byte. Only where the real ioctl failed with ENOTTY, TIOCMGET answers
 * DSR, CTS and CD set (with DTR and RTS) and TIOCMBIS, TIOCMBIC and TIOCMSET succeed. A real serial
 * port is not affected. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int ret;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    ret = real(fd, request, arg);
    if (ret == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET:
            *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CAR | TIOCM_DTR | TIOCM_RTS;
            return 0;
        case TIOCMBIS:
        case TIOCMBIC:
        case TIOCMSET:
            return 0;
        }
    }
    return ret;
}
