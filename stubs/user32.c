/* Stand-in for user32's GetActiveWindow, which ArwApp calls for each line read: there are no
   Windows DLLs here. It answers 0, no window of this program is active, as when another program
   is in front. Built into libuser32.so beside the exe, where Mono looks for "user32". */
void *GetActiveWindow(void)
{
    return 0;
}
