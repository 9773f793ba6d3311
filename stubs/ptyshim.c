/* Stand-in glue for the module's serial line, not part of the program: preloaded into mono so
   that SerialPort.Open accepts a pseudo-terminal. Mono sets RTS/DTR through the TIOCM* ioctls,
   which a pty refuses with ENOTTY; only those refusals are turned into success. A pty also keeps
   8-bit framing without parity whatever is asked, and glibc's tcsetattr then fails with EINVAL;
   a serial line takes 7 data bits and parity, so that refusal on a pty is success too. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <string.h>
#include <termios.h>
#include <unistd.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return rc;
}

int tcsetattr(int fd, int actions, const struct termios *t)
{
    static int (*real)(int, int, const struct termios *);
    const char *name;
    int rc;

    if (!real)
        real = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    rc = real(fd, actions, t);
    if (rc == -1 && errno == EINVAL && (name = ttyname(fd)) && strncmp(name, "/dev/pts/", 9) == 0)
        return 0;
    return rc;
}
