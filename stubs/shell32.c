/* Stand-in for ShellExecuteA of Windows' shell32.dll, which is not to be had here: it hands the file
   to xdg-open and returns a value above 32 when that started, 2 (file not found) when it did not. */
#include <sys/wait.h>
#include <unistd.h>

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    int status;
    pid_t pid = fork();
    if (pid == 0) {
        execlp("xdg-open", "xdg-open", file, (char *)0);
        _exit(127);
    }
    if (pid < 0 || waitpid(pid, &status, 0) < 0 || !WIFEXITED(status) || WEXITSTATUS(status) == 127)
        return 2;
    return 42;
}
