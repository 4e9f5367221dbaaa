/* Stands in for the Windows DLL functions (kernel32, shell32, user32) that the programs' Declares reach. */
#define _GNU_SOURCE
#include <fcntl.h>
#include <spawn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>
#include <unistd.h>

extern char **environ;

/* kernel32 GetWindowsDirectoryA: the system folder of this machine, /usr. */
int GetWindowsDirectoryA(char *buffer, int size)
{
    const char *dir = "/usr";
    int len = (int)strlen(dir);
    if (buffer == NULL || size <= len) return len + 1;
    memcpy(buffer, dir, len + 1);
    return len;
}

/* kernel32 Sleep */
void Sleep(unsigned int milliseconds)
{
    usleep(milliseconds * 1000u);
}

/* shell32 ShellExecuteA: hands the file or address (backslashes turned into /) to the machine's opener, xdg-open, and does
   not wait for it; 33 when the opener started, 31 (no application for it) when it could not be started. */
int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters, const char *directory, int showCmd)
{
    char *name, *c, *argv[3];
    pid_t pid, opener;
    int status = 1;
    if (file == NULL || *file == '\0') return 2;
    name = strdup(file);
    for (c = name; *c; c++) if (*c == '\\') *c = '/';
    argv[0] = "xdg-open"; argv[1] = name; argv[2] = NULL;
    pid = fork();
    if (pid == 0)
    {   /* the opener runs apart from this program, with none of its handles; this child ends at once */
        int null = open("/dev/null", O_RDWR);
        dup2(null, 0); dup2(null, 1); dup2(null, 2);
        closefrom(3);
        _exit(posix_spawnp(&opener, "xdg-open", NULL, NULL, argv, environ) != 0);
    }
    if (pid > 0) waitpid(pid, &status, 0);
    free(name);
    return status == 0 ? 33 : 31;
}

/* user32 GetDesktopWindow: there is no desktop window; 0 is the null window. */
int GetDesktopWindow(void)
{
    return 0;
}
