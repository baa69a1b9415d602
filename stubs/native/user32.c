/* Stand-in for the Windows user32 library: only the functions vFit and VectorData call.
   Window calls are no-ops (there are no Windows windows here); RegisterWindowMessageA gives the same id
   for the same name in every process, in the registered-message range 0xC000-0xFFFF. */
#include <stdint.h>

unsigned int RegisterWindowMessageA(const char *name)
{
    uint32_t h = 2166136261u; /* FNV-1a of the name */
    while (name && *name) { h ^= (unsigned char)*name++; h *= 16777619u; }
    return 0xC000u + h % 0x4000u;
}

/* SendMessageA serves Declare Auto SendMessage too: Mono probes SendMessage, then SendMessageA. */
intptr_t SendMessageA(void *hwnd, unsigned int msg, intptr_t wparam, intptr_t lparam) { return 0; }
intptr_t SendMessageW(void *hwnd, unsigned int msg, intptr_t wparam, intptr_t lparam) { return 0; }
void *SetParent(void *child, void *parent) { return 0; }
int ShowWindow(void *hwnd, int cmdShow) { return 0; }
int MoveWindow(void *hwnd, int x, int y, int width, int height, int repaint) { return 1; }
int SetForegroundWindow(void *hwnd) { return 1; }
int ReleaseCapture(void) { return 1; }
