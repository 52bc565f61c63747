/*
 * winapi.c - stand-in for the three Windows API calls TORVEVAN declares:
 *   kernel32.dll Sleep, shell32.dll ShellExecuteA, user32 GetDesktopWindow.
 * Built as libwinapi.so; Mono's <dllmap> in the program's App.config points
 * the DLL names at it, so the Declare lines stay as they are.
 *   gcc -shared -fPIC -O2 -o libwinapi.so winapi.c
 */
#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <time.h>
#include <unistd.h>

#define SE_ERR_FNF 2
#define SE_ERR_NOASSOC 31
#define SHELL_OK 42

/* Sleep(ms): sleeps the whole time, even when a signal (Mono's GC uses them) interrupts. */
void Sleep(int ms)
{
    struct timespec left;

    if (ms <= 0)
        return;
    left.tv_sec = ms / 1000;
    left.tv_nsec = (long)(ms % 1000) * 1000000L;
    while (nanosleep(&left, &left) == -1 && errno == EINTR)
        ;
}

/* GetDesktopWindow(): an opaque, non-zero handle (ShellExecuteA ignores its hwnd). */
int GetDesktopWindow(void)
{
    return 0x10010;
}

/* Finds an executable named name on PATH; returns 1 and fills out when found. */
static int find_on_path(const char *name, char *out, size_t outlen)
{
    const char *path = getenv("PATH");
    const char *p;

    if (path == NULL)
        return 0;
    for (p = path; ; p++) {
        const char *end = strchr(p, ':');
        size_t len = end ? (size_t)(end - p) : strlen(p);

        if (len > 0 && snprintf(out, outlen, "%.*s/%s", (int)len, p, name) < (int)outlen
            && access(out, X_OK) == 0)
            return 1;
        if (end == NULL)
            return 0;
        p = end;
    }
}

/*
 * ShellExecuteA: opens file with the desktop opener (xdg-open), detached.
 * Backslashes in the path become slashes; a relative path is taken from dir when given.
 * Returns SE_ERR_FNF (2) when the file is missing, SE_ERR_NOASSOC (31) when xdg-open is
 * not on PATH or cannot be started, and 42 (> 32, success) otherwise.
 */
int ShellExecuteA(int hwnd, const char *op, const char *file, const char *params,
                  const char *dir, int show)
{
    char target[PATH_MAX], opener[PATH_MAX];
    struct stat st;
    int fds[2], err = 0, status;
    pid_t child;
    char *s;

    (void)hwnd; (void)op; (void)params; (void)show;
    if (file == NULL || *file == '\0')
        return SE_ERR_FNF;
    if (file[0] != '/' && dir != NULL && *dir != '\0' && strstr(file, "://") == NULL)
        snprintf(target, sizeof target, "%s/%s", dir, file);
    else
        snprintf(target, sizeof target, "%s", file);
    if (strstr(target, "://") == NULL) {
        for (s = target; *s; s++)
            if (*s == '\\')
                *s = '/';
        if (stat(target, &st) != 0)
            return SE_ERR_FNF;
    }
    if (!find_on_path("xdg-open", opener, sizeof opener))
        return SE_ERR_NOASSOC;

    /* The child starts a grandchild and exits, so nothing is left to reap. The pipe
       closes on a good exec and carries errno on a failed one. */
    if (pipe2(fds, O_CLOEXEC) != 0)
        return SE_ERR_NOASSOC;
    child = fork();
    if (child < 0) {
        close(fds[0]);
        close(fds[1]);
        return SE_ERR_NOASSOC;
    }
    if (child == 0) {
        pid_t grandchild;

        setsid();
        grandchild = fork();
        if (grandchild == 0) {
            char *argv[] = { opener, target, NULL };
            int e;

            execv(opener, argv);
            e = errno;
            if (write(fds[1], &e, sizeof e) < 0)
                _exit(127);
            _exit(127);
        }
        if (grandchild < 0) {
            int e = errno;

            if (write(fds[1], &e, sizeof e) < 0)
                _exit(1);
        }
        _exit(0);
    }
    close(fds[1]);
    while (waitpid(child, &status, 0) == -1 && errno == EINTR)
        ;
    while (read(fds[0], &err, sizeof err) == -1 && errno == EINTR)
        ;
    close(fds[0]);
    return err != 0 ? SE_ERR_NOASSOC : SHELL_OK;
}
