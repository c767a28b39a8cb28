/* Stand-in for Windows CE's coredll.dll, which can't be had here: CreateProcess only, the one
   call the launcher makes. Mono loads it as libcoredll.so for "coredll.dll". It starts the
   named program for real and returns nonzero when it started, zero when it couldn't. */
#include <spawn.h>
#include <string.h>

extern char **environ;

int CreateProcess(const char *imageName, const char *cmdLine, int processAttributes,
                  int threadAttributes, int inheritHandles, int creationFlags,
                  int environment, int currentDir, int startupInfo, int processInfo)
{
    char path[4096], *p;
    char *argv[3] = { path, NULL, NULL };
    pid_t pid;

    strncpy(path, imageName, sizeof path - 1);
    path[sizeof path - 1] = '\0';
    for (p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    if (cmdLine && *cmdLine)
        argv[1] = (char *)cmdLine;
    return posix_spawn(&pid, path, NULL, NULL, argv, environ) == 0;
}
