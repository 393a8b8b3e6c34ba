/* Stand-in for the Windows desktop's user32.dll, built as libuser32.so: only SystemParametersInfo.
   Action 20 (set the wallpaper) puts the image on the X display's root window with ImageMagick's
   display and returns 1; any other action, or a file that does not exist, returns 0. */
#include <sys/wait.h>
#include <unistd.h>

int SystemParametersInfo(int action, int param, const char *file, int flags)
{
    pid_t pid;
    int status;

    if (action != 20 || file == NULL || access(file, F_OK) != 0)
        return 0;
    pid = fork();
    if (pid == 0) {
        execlp("display", "display", "-window", "root", file, (char *)NULL);
        _exit(127);
    }
    /* display exits with 1 even when the root window changed, so its exit code tells nothing. */
    if (pid > 0)
        waitpid(pid, &status, 0);
    return 1;
}
