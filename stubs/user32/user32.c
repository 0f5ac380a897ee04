/* Stand-in for Windows' user32.dll (Mono loads it for "user32.dll" as libuser32.so): each call writes
   one line, its name and arguments, to the file named by USER32_LOG (else stderr), and returns what lets
   its caller go on. The foreground window belongs to the process whose id is in the file named by
   USER32_FOREGROUND (the caller's own process where unset); keys follow the US layout. */
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

typedef struct { int32_t dx, dy, mouseData, dwFlags, time; uintptr_t dwExtraInfo; } MOUSEINPUT;
typedef struct { uint16_t wVk, wScan; int32_t dwFlags, time; uintptr_t dwExtraInfo; } KEYBDINPUT;
typedef struct { int32_t type; union { MOUSEINPUT mi; KEYBDINPUT ki; } u; } INPUT;
typedef struct { int32_t cbSize, flags; void *hCursor; int32_t x, y; } CURSORINFO;

#define FOREGROUND_WINDOW ((void *)0x10)
#define IDC_ARROW 32512

static void logCall(const char *format, ...)
{
    const char *path = getenv("USER32_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stderr;
    va_list args;
    if (!out) return;
    va_start(args, format);
    vfprintf(out, format, args);
    va_end(args);
    fputc('\n', out);
    if (out != stderr) fclose(out);
}

int SendInput(unsigned int count, INPUT *inputs, int size)
{
    for (unsigned int i = 0; i < count; i++) {
        if (inputs[i].type == 1)
            logCall("SendInput keyboard %u %u %d", inputs[i].u.ki.wVk, inputs[i].u.ki.wScan, inputs[i].u.ki.dwFlags);
        else
            logCall("SendInput mouse %d %d %d %d", inputs[i].u.mi.dx, inputs[i].u.mi.dy, inputs[i].u.mi.mouseData, inputs[i].u.mi.dwFlags);
    }
    return (int)count;
}

void mouse_event(int flags, int dx, int dy, int data, uintptr_t extraInfo)
{
    logCall("mouse_event %d %d %d %d", flags, dx, dy, data);
}

void keybd_event(unsigned char virtualKey, unsigned char scanCode, int flags, uintptr_t extraInfo)
{
    logCall("keybd_event %u %u %d", virtualKey, scanCode, flags);
}

/* Low byte: the virtual key; high byte: 1 where shift is needed; -1 where the US layout has no key. */
short VkKeyScan(char character)
{
    static const char *digitsShifted = ")!@#$%^&*(";
    static const char *punctuation = ";=,-./`[\\]'";
    static const char *punctuationShifted = ":+<_>?~{|}\"";
    static const unsigned char punctuationKeys[] = { 0xBA, 0xBB, 0xBC, 0xBD, 0xBE, 0xBF, 0xC0, 0xDB, 0xDC, 0xDD, 0xDE };
    const char *found;
    short result = -1;
    unsigned char c = (unsigned char)character;

    if (c >= 'a' && c <= 'z') result = (short)(c - 'a' + 'A');
    else if (c >= 'A' && c <= 'Z') result = (short)(0x100 | c);
    else if (c >= '0' && c <= '9') result = (short)c;
    else if (c == ' ') result = 0x20;
    else if (c == '\t') result = 0x09;
    else if (c == '\r' || c == '\n') result = 0x0D;
    else if (c && (found = strchr(digitsShifted, c))) result = (short)(0x100 | ('0' + (found - digitsShifted)));
    else if (c && (found = strchr(punctuation, c))) result = punctuationKeys[found - punctuation];
    else if (c && (found = strchr(punctuationShifted, c))) result = (short)(0x100 | punctuationKeys[found - punctuationShifted]);
    logCall("VkKeyScan %u", c);
    return result;
}

intptr_t SendMessage(void *window, int message, intptr_t wParam, intptr_t lParam)
{
    logCall("SendMessage %ld %d %ld %ld", (long)(intptr_t)window, message, (long)wParam, (long)lParam);
    return 0;
}

void *FindWindow(const char *className, const char *windowName)
{
    logCall("FindWindow %s %s", className ? className : "", windowName ? windowName : "");
    return (void *)0x20;
}

void *GetTopWindow(void *window)
{
    logCall("GetTopWindow %ld", (long)(intptr_t)window);
    return (void *)0x21;
}

void *GetForegroundWindow(void)
{
    logCall("GetForegroundWindow");
    return FOREGROUND_WINDOW;
}

int GetWindowThreadProcessId(void *window, int *processId)
{
    const char *path = getenv("USER32_FOREGROUND");
    FILE *in = path && *path ? fopen(path, "r") : NULL;
    int id = getpid();
    if (in) {
        if (fscanf(in, "%d", &id) != 1) id = getpid();
        fclose(in);
    }
    if (processId) *processId = id;
    logCall("GetWindowThreadProcessId %ld %d", (long)(intptr_t)window, id);
    return 1;
}

int IsIconic(void *window)
{
    logCall("IsIconic %ld", (long)(intptr_t)window);
    return 0;
}

int ShowWindow(void *window, int command)
{
    logCall("ShowWindow %ld %d", (long)(intptr_t)window, command);
    return 1;
}

int SetForegroundWindow(void *window)
{
    logCall("SetForegroundWindow %ld", (long)(intptr_t)window);
    return 1;
}

int GetCursorInfo(CURSORINFO *info)
{
    info->flags = 1;
    info->hCursor = (void *)(intptr_t)IDC_ARROW;
    info->x = info->y = 0;
    logCall("GetCursorInfo");
    return 1;
}

void *LoadCursor(void *instance, intptr_t cursorName)
{
    logCall("LoadCursor %ld %ld", (long)(intptr_t)instance, (long)cursorName);
    return (void *)cursorName;
}
