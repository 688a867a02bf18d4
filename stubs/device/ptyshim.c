/* Stand-in helper for the simulated device: LD_PRELOAD library that lets Mono's SerialPort open a
 * pseudo-terminal. Linux answers ENOTTY to the modem-line ioctls on a pty; exactly those four
 * failures (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC) are turned into success. A pty has no parity and
 * drops PARENB; glibc's tcsetattr then reports EINVAL: when the settings asked for parity, that failure
 * is turned into success too, as a real serial port would take them. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r;
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    r = real_ioctl(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    return r;
}

int tcsetattr(int fd, int optional_actions, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    int r;
    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    r = real_tcsetattr(fd, optional_actions, t);
    if (r == -1 && errno == EINVAL && t && (t->c_cflag & PARENB))
        return 0;
    return r;
}
