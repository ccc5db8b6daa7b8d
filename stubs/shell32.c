/* Stand-in for the Windows shell's ShellExecuteEx (Shell32), which Linux lacks; Mono loads it as
 * libShell32.so. It takes the path as a Windows-style path ("\" as "/"). The verb "open" prints
 * "open <path>", "properties" prints the item's properties read from the file system. A path that
 * does not exist returns FALSE with errno ENOENT. */
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>

typedef struct {
    int cbSize, fMask;
    void *hwnd;
    const char *lpVerb, *lpFile, *lpParameters, *lpDirectory;
    int nShow;
    void *hInstApp, *lpIDList;
    const char *lpClass;
    void *hkeyClass;
    int dwHotKey;
    void *hIcon, *hProcess;
} SHELLEXECUTEINFO;

int ShellExecuteEx(SHELLEXECUTEINFO *info)
{
    char path[4096], when[32];
    struct stat st;
    const char *verb = info->lpVerb ? info->lpVerb : "open";

    snprintf(path, sizeof path, "%s", info->lpFile ? info->lpFile : "");
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (stat(path, &st) != 0) {
        errno = ENOENT;
        return 0;
    }
    if (strcmp(verb, "open") == 0) {
        printf("open %s\n", path);
    } else if (strcmp(verb, "properties") == 0) {
        strftime(when, sizeof when, "%Y-%m-%d %H:%M:%S", localtime(&st.st_mtime));
        printf("properties %s: %s, %lld bytes, last written %s\n", path,
               S_ISDIR(st.st_mode) ? "folder" : "file", (long long)st.st_size, when);
    } else {
        errno = EINVAL;
        return 0;
    }
    fflush(stdout);
    return 1;
}
