/* Stand-in for the Windows library user32, which Mono cannot load on these machines: only
   ClipCursor, which the lock screen calls to keep the mouse inside its window and, with no
   rectangle, to free it again. There is no Windows cursor to confine here, so it reports success
   as Windows does. */
int ClipCursor(const void *rect)
{
    (void)rect;
    return 1;
}
