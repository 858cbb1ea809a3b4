/*
 * Stand-in for Windows' user32 under Mono: not the real library.
 * The program calls RegisterHotKey and UnregisterHotKey through DllImport("user32");
 * this keeps a small table of (window, id) registrations so those calls answer as
 * user32 would. It delivers no key events.
 * Build: gcc -shared -fPIC -o stubs/libuser32.so stubs/user32.c
 */
#include <stddef.h>

#define MAX_HOTKEYS 64

static struct { void *hwnd; int id; int used; } table[MAX_HOTKEYS];

static int find(void *hwnd, int id)
{
    for (int i = 0; i < MAX_HOTKEYS; i++)
        if (table[i].used && table[i].hwnd == hwnd && table[i].id == id)
            return i;
    return -1;
}

int RegisterHotKey(void *hwnd, int id, int fsModifiers, int vk)
{
    (void)fsModifiers;
    (void)vk;
    if (find(hwnd, id) >= 0)
        return 0;
    for (int i = 0; i < MAX_HOTKEYS; i++) {
        if (!table[i].used) {
            table[i].hwnd = hwnd;
            table[i].id = id;
            table[i].used = 1;
            return 1;
        }
    }
    return 0;
}

int UnregisterHotKey(void *hwnd, int id)
{
    int i = find(hwnd, id);
    if (i < 0)
        return 0;
    table[i].used = 0;
    return 1;
}
