/*
 * Stand-in for the Windows shell's shell32.dll, which these machines lack.
 * It exports only ShellExecuteA, as JLAC10SearchUICommon declares it, and does the work of the
 * "open" verb with the desktop's opener (xdg-open): a missing file gives the Win32 code 2
 * (file not found); otherwise the opener is started without waiting and a value above 32 is
 * returned. The parameters and directory arguments (the program passes "") are not used.
 * JLAC10SearchUI.vbproj builds it with gcc as libshell32.so beside the exe, the name under which
 * Mono loads "shell32.dll".
 */
#include <sys/stat.h>
#include <sys/types.h>
#include <sys/wait.h>
#include <unistd.h>

int ShellExecuteA(int hwnd, const char *lpOperation, const char *lpFile,
                  const char *lpParameters, const char *lpDirectory, int nShowCmd)
{
    struct stat st;
    pid_t pid;

    if (lpFile == NULL || stat(lpFile, &st) != 0)
        return 2;

    /* The child starts the opener in a grandchild and leaves at once, so nothing waits for it. */
    pid = fork();
    if (pid < 0)
        return 0;
    if (pid == 0) {
        if (fork() == 0) {
            execlp("xdg-open", "xdg-open", lpFile, (char *)NULL);
            _exit(127);
        }
        _exit(0);
    }
    waitpid(pid, NULL, 0);
    return 42;
}
