/* Stand-in for the calls of Windows' user32.dll that the program makes: keybd_event, which
   MODULE1 declares from "user32", and GetKeyState, which the My.Computer.Keyboard stand-in
   (stubs/Keyboard.vb) answers CapsLock with. Mono on Linux looks for libuser32.so beside the
   program first. Caps Lock (virtual key 0x14) is the Caps Lock of the X keyboard on $DISPLAY,
   through Xlib's XKB calls. The other keys the code sends act on Windows' own Start menu and
   focus, which X has not: nothing is sent for them, nor without a display. */
#include <X11/XKBlib.h>

#define VK_CAPITAL 0x14
#define KEYEVENTF_KEYUP 2

static int caps_locked(Display *display)
{
    XkbStateRec state;
    return XkbGetState(display, XkbUseCoreKbd, &state) == Success && (state.locked_mods & LockMask);
}

/* A key-down of Caps Lock toggles it, as on Windows. */
void keybd_event(unsigned char bVk, unsigned char bScan, int dwFlags, int dwExtraInfo)
{
    Display *display;
    if (bVk != VK_CAPITAL || (dwFlags & KEYEVENTF_KEYUP) || !(display = XOpenDisplay(NULL)))
        return;
    XkbLockModifiers(display, XkbUseCoreKbd, LockMask, caps_locked(display) ? 0 : LockMask);
    XSync(display, False);
    XCloseDisplay(display);
}

/* Bit 0 is the toggle state of the key; only Caps Lock's is known here. */
short GetKeyState(int nVirtKey)
{
    Display *display;
    short toggled;
    if (nVirtKey != VK_CAPITAL || !(display = XOpenDisplay(NULL)))
        return 0;
    toggled = caps_locked(display);
    XCloseDisplay(display);
    return toggled;
}
