/* Stand-in for keybd_event of Windows' user32.dll, which MODULE1 declares from "user32".
   Mono on Linux looks for libuser32.so beside the program first; this library lets the
   calls return and sends no key event. */
void keybd_event(unsigned char bVk, unsigned char bScan, int dwFlags, int dwExtraInfo)
{
}
