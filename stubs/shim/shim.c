/* Stand-in for two parts of Windows that Mono 6.8 on Linux leaves out, loaded with LD_PRELOAD.
 * - The file system's backslashes: MONO_IOMAP maps them in paths that are opened, but not in the
 *   look-ups behind File.Exists (stat, lstat), so FileExists("C:\system.dll") was always False.
 *   A path that is not there is looked up again with each backslash taken as a separator.
 * - ShellExecute of a URL: Process.Start with a URL finds xdg-open but never runs it, and instead
 *   looks for the URL as a program. Such a program is taken to exist, and running it hands the
 *   URL to xdg-open (xdg-utils), which opens it in the default browser ($BROWSER). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <limits.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

typedef int (*stat_fn)(const char *, struct stat *);

/* The URL in a program path such as "/usr/bin/http://host/page", or NULL. */
static const char *url_in(const char *path)
{
    const char *scheme = strstr(path, "://");
    if (!scheme)
        return NULL;
    while (scheme > path && scheme[-1] != '/')
        scheme--;
    return scheme;
}

static int look_up(const char *name, const char *path, struct stat *buf)
{
    if (url_in(path)) {
        memset(buf, 0, sizeof *buf);
        buf->st_mode = S_IFREG | 0755;
        return 0;
    }
    stat_fn real = (stat_fn)dlsym(RTLD_NEXT, name);
    int result = real(path, buf);
    size_t length = strlen(path);
    if (result == 0 || errno != ENOENT || !strchr(path, '\\') || length >= PATH_MAX)
        return result;
    char mapped[PATH_MAX];
    for (size_t i = 0; i <= length; i++)
        mapped[i] = path[i] == '\\' ? '/' : path[i];
    return real(mapped, buf);
}

int stat(const char *path, struct stat *buf) { return look_up("stat", path, buf); }
int lstat(const char *path, struct stat *buf) { return look_up("lstat", path, buf); }

int access(const char *path, int mode)
{
    if (url_in(path))
        return 0;
    return ((int (*)(const char *, int))dlsym(RTLD_NEXT, "access"))(path, mode);
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    int (*real)(const char *, char *const[], char *const[]) = dlsym(RTLD_NEXT, "execve");
    const char *url = url_in(path);
    if (!url)
        return real(path, argv, envp);
    char *const open_url[] = {"xdg-open", (char *)url, NULL};
    return real("/usr/bin/xdg-open", open_url, envp);
}
