/* user32.dll stand-in: hotkeys, the desktop wallpaper and the exit of Windows. */
#include "stub.h"
#include <stdint.h>

int RegisterHotKey(void *hwnd, int id, int modifiers, int vk) { record("user32 RegisterHotKey %d %d %d", id, modifiers, vk); return 1; }
int UnregisterHotKey(void *hwnd, int id) { record("user32 UnregisterHotKey %d", id); return 1; }
int ExitWindowsEx(int flags, int reason) { record("user32 ExitWindowsEx %d", flags); return 1; }

int SystemParametersInfoA(int action, int param, const char *value, int winIni)
{
    record("user32 SystemParametersInfo %d %s", action, action == 20 && value ? value : "");
    return 1;
}
int SystemParametersInfo(int action, int param, const char *value, int winIni) { return SystemParametersInfoA(action, param, value, winIni); }
int SystemParametersInfoW(int action, int param, const uint16_t *value, int winIni)
{
    char text[1024] = "";
    for (int i = 0; action == 20 && value && value[i] && i < 1023; i++) text[i] = value[i] < 128 ? (char)value[i] : '?';
    return SystemParametersInfoA(action, param, text, winIni);
}
