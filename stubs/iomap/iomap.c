/* Stand-in for the part of the Windows file system that Mono 6.8's MONO_IOMAP leaves out: it maps
 * backslashes in paths that are opened, but not in the look-ups behind File.Exists (stat, lstat),
 * so My.Computer.FileSystem.FileExists("C:\system.dll") is always False. Loaded with LD_PRELOAD,
 * it looks a path that is not there up again with each backslash taken as a separator. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <limits.h>
#include <string.h>
#include <sys/stat.h>

typedef int (*stat_fn)(const char *, struct stat *);

static int look_up(const char *name, const char *path, struct stat *buf)
{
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
