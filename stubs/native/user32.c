/* Stand-in for the parts of Windows' user32.dll that QUATAREL-S1X calls: a running Messenger
   window (WLMSender.vb) and ExitWindowsEx (the Shutdown module). Nothing is shown, sent or shut
   down: each call that would reach the system writes what it received (see stublog.h). */
#include <stdint.h>
#include <string.h>
#include "stublog.h"

typedef struct {
    intptr_t dwData;
    intptr_t cbData;
    const uint16_t *lpData;
} COPYDATASTRUCT;

/* Class names arrive as UTF-8 from Mono's default string marshalling. */
intptr_t FindWindow(const char *lpClassName, const char *lpWindowName)
{
    (void)lpWindowName;
    return lpClassName && strcmp(lpClassName, "MsnMsgrUIManager") == 0 ? 1 : 0;
}

/* WM_COPYDATA (74): the cbData bytes at lpData are UTF-16 text, written out as UTF-8. */
intptr_t SendMessage(intptr_t hWnd, int32_t Msg, intptr_t wParam, const COPYDATASTRUCT *lParam)
{
    (void)hWnd;
    (void)wParam;
    if (Msg != 74 || !lParam) return 0;
    size_t units = (size_t)lParam->cbData / 2;
    char *line = malloc(units * 3 + 64);
    char *p = line + sprintf(line, "WM_COPYDATA %ld ", (long)lParam->dwData);
    for (size_t i = 0; i < units && lParam->lpData[i]; i++) {
        uint32_t c = lParam->lpData[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < units) c = 0x10000 + ((c - 0xD800) << 10) + (lParam->lpData[++i] - 0xDC00);
        if (c < 0x80) *p++ = (char)c;
        else if (c < 0x800) { *p++ = (char)(0xC0 | c >> 6); *p++ = (char)(0x80 | (c & 0x3F)); }
        else if (c < 0x10000) { *p++ = (char)(0xE0 | c >> 12); *p++ = (char)(0x80 | (c >> 6 & 0x3F)); *p++ = (char)(0x80 | (c & 0x3F)); }
        else { *p++ = (char)(0xF0 | c >> 18); *p++ = (char)(0x80 | (c >> 12 & 0x3F)); *p++ = (char)(0x80 | (c >> 6 & 0x3F)); *p++ = (char)(0x80 | (c & 0x3F)); }
    }
    *p = 0;
    stub_log(line);
    free(line);
    return 1;
}

int ExitWindowsEx(unsigned int uFlags, unsigned int dwReason)
{
    char line[64];
    (void)dwReason;
    sprintf(line, "ExitWindowsEx %u", uFlags);
    stub_log(line);
    return 1;
}
