/* Stands in for the Windows API entry points that GalveTor's Declare statements call
 * (gdi32, user32, shell32, kernel32), which Mono on Linux lacks. src/GalveTor.exe.config maps
 * those libraries to this one (libwin32stub.so). The Declares pass Integer handles (32 bits)
 * and ANSI strings. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* gdi32: Portada's oval splash region. Any non-zero handle will do. */
int CreateEllipticRgn(int left, int top, int right, int bottom)
{
    static int next_region = 0;
    (void)left; (void)top; (void)right; (void)bottom;
    return ++next_region;
}

/* user32: sets the window's region; non-zero means success. */
int SetWindowRgn(int hwnd, int region, int redraw)
{
    (void)hwnd; (void)region; (void)redraw;
    return 1;
}

/* user32: no Windows window is active here. */
int GetActiveWindow(void)
{
    return 0;
}

/* shell32: says what it was asked to open on standard error; above 32 means success. */
int ShellExecuteA(int hwnd, const char *operation, const char *file,
                  const char *parameters, const char *directory, int show)
{
    (void)hwnd; (void)parameters; (void)directory; (void)show;
    fprintf(stderr, "ShellExecute: %s %s\n", operation ? operation : "open", file ? file : "");
    fflush(stderr);
    return 42;
}

/* kernel32: $WINDIR or /tmp into the buffer; returns its length, or the size needed
 * (with the ending NUL) when the buffer is too small. */
unsigned int GetWindowsDirectoryA(char *buffer, unsigned int size)
{
    const char *dir = getenv("WINDIR");
    size_t length;
    if (dir == NULL || *dir == '\0')
        dir = "/tmp";
    length = strlen(dir);
    if (buffer == NULL || length + 1 > size)
        return (unsigned int)(length + 1);
    memcpy(buffer, dir, length + 1);
    return (unsigned int)length;
}
