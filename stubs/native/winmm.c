/* STAND-IN for the Windows DLL winmm, the sound device, which these machines don't have:
 * PlaySoundA as MainForm declares it. It plays nothing. A NULL name stops what is "playing";
 * otherwise it answers whether the named wave file exists, and keeps the name as playing.
 * PlayingSound tells tests and tries what was last asked for (NULL once stopped). Built by the
 * README's build command as libwinmm.so; each program's .exe.config maps "winmm.dll" to it. */
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static char *playing;

int PlaySoundA(const char *name, int module, int flags)
{
    free(playing);
    playing = name ? strdup(name) : NULL;
    return name == NULL || access(name, R_OK) == 0;
}

const char *PlayingSound(void)
{
    return playing;
}
