/* Stands in for the Windows DLL functions (kernel32, shell32, user32) that the programs' Declares reach. */
#include <string.h>
#include <unistd.h>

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

/* shell32 ShellExecuteA: there is no desktop to open a file or URL in; reports success (> 32). */
int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters, const char *directory, int showCmd)
{
    return 33;
}

/* user32 GetDesktopWindow: there is no desktop window; 0 is the null window. */
int GetDesktopWindow(void)
{
    return 0;
}
