/*
 * ptymodem.c - LD_PRELOAD stand-in for a USB serial driver's modem lines.
 * A pseudo-terminal has no modem lines, so the kernel answers TIOCMGET, TIOCMSET,
 * TIOCMBIS and TIOCMBIC with ENOTTY, and Mono's SerialPort.Open fails with
 * "Inappropriate ioctl for device". This wraps ioctl: on a pty those four succeed,
 * keeping DTR/RTS as last set per descriptor, and TIOCMGET reports them together
 * with DSR, CTS and CD (the radio's side is always there).
 *   gcc -shared -fPIC -O2 -o libptymodem.so ptymodem.c -ldl
 *   LD_PRELOAD=/path/libptymodem.so mono TORVEVAN.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

#define MAX_FDS 4096
#define SETTABLE (TIOCM_DTR | TIOCM_RTS)

static int lines[MAX_FDS];

/* A Unix98 pty: a slave (/dev/pts/N, majors 136-143) or the master (/dev/ptmx). */
static int is_pty(int fd)
{
    struct stat st;

    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    if (major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143)
        return 1;
    return major(st.st_rdev) == 5 && minor(st.st_rdev) == 2;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc, *bits;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (real_ioctl == NULL)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == 0 || errno != ENOTTY || fd < 0 || fd >= MAX_FDS || arg == NULL)
        return rc;
    if (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC)
        return rc;
    if (!is_pty(fd)) {
        errno = ENOTTY;
        return rc;
    }

    bits = (int *)arg;
    switch (request) {
    case TIOCMGET:
        *bits = (lines[fd] & SETTABLE) | TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        break;
    case TIOCMSET:
        lines[fd] = *bits & SETTABLE;
        break;
    case TIOCMBIS:
        lines[fd] |= *bits & SETTABLE;
        break;
    case TIOCMBIC:
        lines[fd] &= ~(*bits & SETTABLE);
        break;
    }
    return 0;
}
