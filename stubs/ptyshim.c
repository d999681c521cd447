/*
 * Stand-in for the serial adapter's control lines and line settings, used with the
 * module stand-in on a socat pty pair (LD_PRELOAD=.../ptyshim.so mono ...).
 * A pty has no modem lines and no parity: Mono's SerialPort reads and sets RTS/DTR/CTS/DSR
 * with ioctl (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC), which a pty refuses with ENOTTY, and
 * glibc's tcsetattr reports EINVAL on a pty when parity or a data size other than 8 bits is
 * asked for (the pty drops those bits). This shim passes each call to the real one and only
 * when that fails: makes the four modem-line ioctls succeed on a remembered line state
 * (CTS, DSR and CD read as set; RTS and DTR follow what was written), and retries tcsetattr
 * as 8 bits without parity. Everything else goes through unchanged.
 * Build: gcc -shared -fPIC -o ptyshim.so ptyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

#define ALWAYS (TIOCM_CTS | TIOCM_DSR | TIOCM_CAR)
static int lines = ALWAYS;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == 0 || arg == 0)
        return rc;
    switch (request) {
    case TIOCMGET: *(int *)arg = lines; return 0;
    case TIOCMSET: lines = *(int *)arg | ALWAYS; return 0;
    case TIOCMBIS: lines |= *(int *)arg; return 0;
    case TIOCMBIC: lines = (lines & ~*(int *)arg) | ALWAYS; return 0;
    }
    return rc;
}

int tcsetattr(int fd, int action, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    struct termios plain;
    int rc;

    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    rc = real_tcsetattr(fd, action, t);
    if (rc == 0 || errno != EINVAL)
        return rc;
    plain = *t;
    plain.c_cflag = (plain.c_cflag & ~(CSIZE | PARENB | PARODD)) | CS8;
    return real_tcsetattr(fd, action, &plain);
}
