/* Stand-in for Windows' user32, which Mono on Linux does not have: the calls the game
   makes, built into libuser32.so. No custom cursor is loaded (0 is "none", as on Windows
   when a file can't be read) and the rest do nothing. */
#include <stdint.h>

intptr_t LoadCursorFromFile(const char *fileName) { return 0; }
intptr_t LoadCursorFromFileA(const char *fileName) { return 0; }
int32_t SetSystemCursor(intptr_t cursor, int32_t id) { return 0; }
intptr_t CopyIcon(intptr_t icon) { return 0; }
void ReleaseCapture(void) { }
void SendMessageA(int32_t window, int32_t message, int32_t wParam, int32_t lParam) { }
