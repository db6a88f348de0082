/* Stand-in for user32.dll's SendMessageW, which asks Windows to change the system volume.
   The system's audio device can't be had here: this keeps a master level (0 to 100) and a
   mute flag in its place, and prints each change to stderr. */
#include <stdint.h>
#include <stdio.h>

#define WM_APPCOMMAND 0x319
#define APPCOMMAND_VOLUME_MUTE 8
#define APPCOMMAND_VOLUME_DOWN 9
#define APPCOMMAND_VOLUME_UP 10
#define STEP 2

static int level = 50;
static int muted = 0;

intptr_t SendMessageW(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam)
{
    if (msg != WM_APPCOMMAND)
        return 0;
    switch ((int)((lparam >> 16) & 0xFFFF)) {
    case APPCOMMAND_VOLUME_UP:
        level = level + STEP > 100 ? 100 : level + STEP;
        muted = 0;
        break;
    case APPCOMMAND_VOLUME_DOWN:
        level = level - STEP < 0 ? 0 : level - STEP;
        muted = 0;
        break;
    case APPCOMMAND_VOLUME_MUTE:
        muted = !muted;
        break;
    default:
        return 0;
    }
    fprintf(stderr, "system volume: %d%s\n", level, muted ? " (muted)" : "");
    return 1;
}

/* The level that the output device plays at: 0 while muted. */
int MasterLevel(void)
{
    return muted ? 0 : level;
}
