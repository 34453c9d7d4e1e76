/*
 * Browser glue for the xdg-open stand-in (stubs/bin/xdg-open); not part of the product. Mono 6.8
 * runs Process.Start of a URL by first trying the URL itself as a program in the working directory
 * and, when that fails, gives up even where it finds xdg-open. Preloaded into Mono by README's
 * commands, this library lets that first try find any path that holds "http://" or "https://" and
 * runs xdg-open with the URL in its place. Other paths go to the C library unchanged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

/* The URL starts at the first "http://" or "https://"; later ones are part of it. */
static const char *url_in(const char *path)
{
    if (path == NULL)
        return NULL;
    const char *plain = strstr(path, "http://"), *secure = strstr(path, "https://");
    if (plain == NULL || (secure != NULL && secure < plain))
        return secure;
    return plain;
}

int access(const char *path, int mode)
{
    static int (*next)(const char *, int);
    if (url_in(path) != NULL)
        return 0;
    if (next == NULL)
        next = dlsym(RTLD_NEXT, "access");
    return next(path, mode);
}

int stat(const char *path, struct stat *buf)
{
    static int (*next)(const char *, struct stat *);
    if (url_in(path) != NULL) {
        memset(buf, 0, sizeof *buf);
        buf->st_mode = S_IFREG | 0755;
        return 0;
    }
    if (next == NULL)
        next = dlsym(RTLD_NEXT, "stat");
    return next(path, buf);
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    static int (*next)(const char *, char *const[], char *const[]);
    const char *url = url_in(path);
    if (url != NULL) {
        char *const open[] = { "xdg-open", (char *)url, NULL };
        return execvpe("xdg-open", open, envp);
    }
    if (next == NULL)
        next = dlsym(RTLD_NEXT, "execve");
    return next(path, argv, envp);
}
