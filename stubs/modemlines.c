/*
 * Stand-in for a serial cable's modem lines, loaded with LD_PRELOAD. A pseudo-terminal has no
 * modem lines, so TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC fail on it with ENOTTY. Where they
 * do, this answers as a cable with CTS, DSR and CD raised would, and keeps the DTR and RTS the
 * program sets. Mono's SerialPort.ReadExisting also waits in poll() until input comes, where a
 * Windows port answers at once with nothing: on a pseudo-terminal with no input waiting, a poll
 * for input answers at once, and the read of the zero bytes waiting returns nothing. Every other
 * call, and every real serial port, goes to the C library as it is.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

#define MAX_FD 1024

static int lines_set[MAX_FD];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int ret;
    int *bits;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (real_ioctl == NULL)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    ret = real_ioctl(fd, request, arg);
    if (ret == 0 || errno != ENOTTY || fd < 0 || fd >= MAX_FD || !isatty(fd))
        return ret;

    bits = (int *)arg;
    switch (request) {
    case TIOCMGET:
        *bits = lines_set[fd] | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    case TIOCMSET:
        lines_set[fd] = *bits & (TIOCM_DTR | TIOCM_RTS);
        return 0;
    case TIOCMBIS:
        lines_set[fd] |= *bits & (TIOCM_DTR | TIOCM_RTS);
        return 0;
    case TIOCMBIC:
        lines_set[fd] &= ~*bits;
        return 0;
    }
    errno = ENOTTY;
    return ret;
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*real_poll)(struct pollfd *, nfds_t, int);
    const char *name;
    int ret;

    if (real_poll == NULL)
        real_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    if (nfds != 1 || fds[0].events != POLLIN || !isatty(fds[0].fd))
        return real_poll(fds, nfds, timeout);
    name = ttyname(fds[0].fd);
    if (name == NULL || strncmp(name, "/dev/pts/", 9) != 0)
        return real_poll(fds, nfds, timeout);

    ret = real_poll(fds, nfds, 0);
    if (ret == 0) {
        fds[0].revents = POLLIN;
        ret = 1;
    }
    return ret;
}
