/* Stand-in for Windows' user32.dll, which is not to be had here: Mono loads this library,
   built as libuser32.so, for the pad's Declare ... Lib "user32.dll" lines. It holds only the
   calls that the pad makes. The window calls work on the X display that DISPLAY names; the
   keyboard calls inject no key and only write one line each, appended to the file that
   USER32_LOG names when it is set, else to standard output. */
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <X11/Xlib.h>

static Display *display(void)
{
    static Display *d;
    if (!d)
        d = XOpenDisplay(NULL);
    return d;
}

static void log_line(const char *format, ...)
{
    const char *path = getenv("USER32_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stdout;
    va_list args;
    if (!out)
        return;
    va_start(args, format);
    vfprintf(out, format, args);
    va_end(args);
    fputc('\n', out);
    if (out == stdout)
        fflush(out);
    else
        fclose(out);
}

int32_t GetForegroundWindow(void)
{
    Window focus = None;
    int revert;
    if (display())
        XGetInputFocus(display(), &focus, &revert);
    return (int32_t)focus;
}

int32_t SetForegroundWindow(intptr_t hWnd)
{
    if (!display())
        return 0;
    XSetInputFocus(display(), (Window)hWnd, RevertToParent, CurrentTime);
    XSync(display(), False);
    return 1;
}

void keybd_event(uint8_t bVk, uint8_t bScan, int32_t dwFlags, int32_t dwExtraInfo)
{
    log_line("keybd_event %u %u %d %d", bVk, bScan, dwFlags, dwExtraInfo);
}

/* Writes the keys whose state is set, as "SetKeyboardState 144=1". */
int64_t SetKeyboardState(const uint8_t *lppbKeyState)
{
    char line[2100] = "SetKeyboardState";
    for (int key = 0; key < 256; key++)
        if (lppbKeyState[key])
            sprintf(line + strlen(line), " %d=%u", key, lppbKeyState[key]);
    log_line("%s", line);
    return 1;
}
