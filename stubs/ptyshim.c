/* Stand-in shim for the modem lines a pty lacks: lets Mono's SerialPort open a pseudo-terminal. */
/*
 * Mono's SerialPort.Open sets RTS/DTR with TIOCMBIS/TIOCMBIC/TIOCMSET and reads them with
 * TIOCMGET. A pty has no modem lines, so those calls fail with ENOTTY ("Inappropriate ioctl for
 * device") or EINVAL and Open throws. This LD_PRELOAD library wraps ioctl: for those four requests
 * a failure becomes success (TIOCMGET reports DSR, CTS and CD as set); every other call passes
 * through unchanged.
 * Build: gcc -shared -fPIC -O2 -o bin/ptyshim.so ptyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int saved_errno = errno;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);

    if (result == -1 && (errno == ENOTTY || errno == EINVAL)
        && (request == TIOCMBIS || request == TIOCMBIC || request == TIOCMSET || request == TIOCMGET)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        errno = saved_errno;
        return 0;
    }
    return result;
}
