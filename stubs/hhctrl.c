/* Stands in for HTML Help (hhctrl.ocx, a Windows DLL): HtmlHelpA opens the help file in xchm,
   Debian's CHM viewer, without waiting for it. Built by src/TelviRel.vbproj beside the program. */
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>
#include <unistd.h>

int HtmlHelpA(int hwndCaller, const char *pszFile, int uCommand, int dwData)
{
    char path[4096];
    pid_t child;
    size_t i;

    (void)hwndCaller; (void)uCommand; (void)dwData;
    if (pszFile == NULL || strlen(pszFile) >= sizeof path)
        return 0;
    strcpy(path, pszFile);
    for (i = 0; path[i] != '\0'; i++)
        if (path[i] == '\\')
            path[i] = '/';
    if (access(path, R_OK) != 0)
        return 0;
    /* The viewer runs in a grandchild, so it is not left behind as a zombie. */
    child = fork();
    if (child < 0)
        return 0;
    if (child == 0) {
        if (fork() == 0) {
            execlp("xchm", "xchm", path, (char *)NULL);
            _exit(127);
        }
        _exit(0);
    }
    waitpid(child, NULL, 0);
    return 1;
}
