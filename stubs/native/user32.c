/* Stand-in for Windows user32.dll: window calls answer 0 (no such window system here). */
#include <stdint.h>

int ReleaseCapture(void) { return 0; }
intptr_t SendMessage(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam) { return 0; }
intptr_t SendMessageA(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam) { return 0; }
int SetWindowPos(int hwnd, int after, int x, int y, int cx, int cy, int flags) { return 0; }
int DestroyWindow(int hwnd) { return 0; }
