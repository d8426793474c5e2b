/* Stand-in for Windows' user32: the functions that KeyboardHooking declares, and DeliverKey, through
 * which the stand-in host and the tests press a key. Hooks form a chain, the newest called first. */
#include <stdint.h>

typedef intptr_t (*HOOKPROC)(int code, intptr_t wParam, intptr_t lParam);

#define WH_KEYBOARD 2
#define MAX_HOOKS 16

static HOOKPROC hooks[MAX_HOOKS]; /* the handle of hooks[i] is i + 1 */
static int held[256];

intptr_t SetWindowsHookEx(int idHook, HOOKPROC proc, intptr_t hmod, int threadId)
{
    if (idHook != WH_KEYBOARD || !proc) return 0;
    for (int i = 0; i < MAX_HOOKS; i++)
        if (!hooks[i]) { hooks[i] = proc; return i + 1; }
    return 0;
}

int UnhookWindowsHookEx(intptr_t hook)
{
    if (hook < 1 || hook > MAX_HOOKS || !hooks[hook - 1]) return 0;
    hooks[hook - 1] = 0;
    return 1;
}

/* Calls the next older hook after the given one; 0 when none is left. */
intptr_t CallNextHookEx(intptr_t hook, int code, intptr_t wParam, intptr_t lParam)
{
    for (intptr_t i = hook - 2; i >= 0; i--)
        if (hooks[i]) return hooks[i](code, wParam, lParam);
    return 0;
}

short GetKeyState(int virtualKey)
{
    return held[virtualKey & 255] ? (short)0x8000 : 0;
}

/* Ctrl is 0x11 and Shift 0x10. Bits 30 and 31 of lParam say that the key goes up. */
int DeliverKey(int virtualKey, int control, int shift, int up)
{
    held[0x11] = control;
    held[0x10] = shift;
    held[virtualKey & 255] = !up;
    return CallNextHookEx(MAX_HOOKS + 1, 0, virtualKey, up ? (intptr_t)0xC0000001u : 1) != 0;
}
