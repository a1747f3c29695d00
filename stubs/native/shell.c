/* Stand-in for the Windows shell and display (user32, shell32), which Linux does not have.
 * Built as libwinshell.so and laid beside OBVALIX.exe; the dllmap in App.config sends "user32" and
 * "shell32" to it. It holds the shell windows that the program looks up, whether
 * each is shown, the app bar state and the display mode, changes them as the calls say, and prints
 * one line per call to stderr. Only the calls that the program makes are here. */
#include <stdio.h>
#include <string.h>

typedef struct { int handle, parent; const char *cls; int shown; } window;

static window windows[] = {
    {0x10, 0, "Shell_TrayWnd", 1},
    {0x11, 0x10, "TrayNotifyWnd", 1},
    {0x12, 0x11, "TrayClockWClass", 1},
    {0x13, 0x10, "ReBarWindow32", 1},
    {0x20, 0, "Progman", 1},
};
#define WINDOW_COUNT (int)(sizeof windows / sizeof windows[0])

static window *by_handle(int handle) {
    for (int i = 0; i < WINDOW_COUNT; i++)
        if (windows[i].handle == handle) return &windows[i];
    return NULL;
}

/* Children of parent (0: the desktop) after the window `after`, whose class is cls. */
int FindWindowExA(int parent, int after, const char *cls, const char *title) {
    int passed = after == 0, found = 0;
    for (int i = 0; i < WINDOW_COUNT && !found; i++) {
        if (windows[i].parent != parent) continue;
        if (passed && (cls == NULL || strcmp(cls, windows[i].cls) == 0)) found = windows[i].handle;
        if (windows[i].handle == after) passed = 1;
    }
    fprintf(stderr, "FindWindowExA %s in %#x: %#x\n", cls ? cls : "(any)", parent, found);
    return found;
}

int FindWindowA(const char *cls, const char *title) {
    fprintf(stderr, "FindWindowA %s\n", cls ? cls : "(any)");
    return FindWindowExA(0, 0, cls, title);
}

/* Returns whether the window was shown before; 0 (SW_HIDE) hides it, any other command shows it. */
int ShowWindow(int handle, int command) {
    window *w = by_handle(handle);
    fprintf(stderr, "ShowWindow %s %d\n", w ? w->cls : "(no window)", command);
    if (!w) return 0;
    int was = w->shown;
    w->shown = command != 0;
    return was;
}

typedef struct { int cbSize, hwnd, uCallbackMessage, uEdge, rc[4], lParam; } appbardata;
enum { ABM_GETSTATE = 4, ABM_SETSTATE = 10 };
static int appbar_state;

int SHAppBarMessage(int message, appbardata *data) {
    switch (message) {
    case ABM_GETSTATE:
        fprintf(stderr, "SHAppBarMessage ABM_GETSTATE: %d\n", appbar_state);
        return appbar_state;
    case ABM_SETSTATE:
        appbar_state = data->lParam;
        fprintf(stderr, "SHAppBarMessage ABM_SETSTATE %d\n", appbar_state);
        return 1;
    }
    fprintf(stderr, "SHAppBarMessage %d: not kept\n", message);
    return 0;
}

/* DEVMODEA as Windows lays it out; only the display mode fields are read or written. */
typedef struct {
    char dmDeviceName[32];
    unsigned short dmSpecVersion, dmDriverVersion, dmSize, dmDriverExtra;
    unsigned int dmFields;
    char dmPrinterOrPosition[16];
    short dmColor, dmDuplex, dmYResolution, dmTTOption, dmCollate;
    char dmFormName[32];
    unsigned short dmLogPixels;
    unsigned int dmBitsPerPel, dmPelsWidth, dmPelsHeight, dmDisplayFlags, dmDisplayFrequency;
} devmode;
enum { DM_BITSPERPEL = 0x40000, DM_PELSWIDTH = 0x80000, DM_PELSHEIGHT = 0x100000 };
static unsigned int mode_width = 1024, mode_height = 768, mode_bits = 32;

int EnumDisplaySettingsA(const char *device, int mode, devmode *dm) {
    fprintf(stderr, "EnumDisplaySettingsA %d: %u x %u, %u bits\n", mode, mode_width, mode_height, mode_bits);
    dm->dmFields = DM_BITSPERPEL | DM_PELSWIDTH | DM_PELSHEIGHT;
    dm->dmBitsPerPel = mode_bits;
    dm->dmPelsWidth = mode_width;
    dm->dmPelsHeight = mode_height;
    return 1;
}

/* Applies the width, height and depth that dmFields names; 0 is DISP_CHANGE_SUCCESSFUL. */
int ChangeDisplaySettingsA(devmode *dm, int flags) {
    if (dm->dmFields & DM_PELSWIDTH) mode_width = dm->dmPelsWidth;
    if (dm->dmFields & DM_PELSHEIGHT) mode_height = dm->dmPelsHeight;
    if (dm->dmFields & DM_BITSPERPEL) mode_bits = dm->dmBitsPerPel;
    fprintf(stderr, "ChangeDisplaySettingsA %u x %u, %u bits, flags %d\n", mode_width, mode_height, mode_bits, flags);
    return 0;
}
