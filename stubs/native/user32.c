/*
 * Stand-in for the two user32 calls of Lanlaro.Windows.Forms' WinAPI module (SendMessageA, ReleaseCapture),
 * which the skinned forms of Lanlaro.Windows.Forms and of AutoUpdate make when the title bar
 * is pressed. user32 does not exist under Mono on Linux; the program's .config maps it here
 * (<dllmap dll="user32" target="libuser32.so"/>), so that pressing on a title bar throws
 * nothing. Moving a window is the window system's work and is not rebuilt: the message is
 * taken and left unhandled, as Windows does with a message no window procedure handles.
 * Built by the projects' build (cc -shared -fPIC) into their output folder, on x86 and Arm.
 */
#include <stdint.h>

/* Declare Function SendMessage Lib "user32" Alias "SendMessageA"
 *   (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer */
int32_t SendMessageA(int32_t hwnd, int32_t wMsg, int32_t wParam, int32_t lParam)
{
    (void)hwnd; (void)wMsg; (void)wParam; (void)lParam;
    return 0;
}

/* Declare Function ReleaseCapture Lib "user32" Alias "ReleaseCapture" () As Long
 * Nonzero means success; the window system already ends the capture when the button goes up. */
int64_t ReleaseCapture(void)
{
    return 1;
}
