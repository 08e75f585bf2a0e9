/*
 * winmm stand-in: a plain replacement for the one call TimeKeeper makes into the Windows
 * winmm.dll, PlaySoundA, which can't be had off Windows (nor the sound device behind it).
 * Mono loads it as libwinmm.so from beside TimeKeeper.exe; src/TimeKeeper.vbproj builds it
 * there with gcc. Nothing is heard: it takes the in-memory WAV image's length from its RIFF
 * header and says on standard error what it did.
 */
#include <stdio.h>

#define SND_LOOP 0x8

int PlaySoundA(const unsigned char *sound, void *module, int flags)
{
    unsigned long length;

    (void)module;
    if (sound == NULL) {
        /* A null sound stops whatever plays, a looping sound included. */
        fprintf(stderr, "winmm stand-in: stopped\n");
        return 1;
    }

    /* SND_MEMORY: the RIFF chunk's size (bytes 4-7, little-endian) plus its 8-byte header. */
    length = (sound[4] | sound[5] << 8 | sound[6] << 16 | (unsigned long)sound[7] << 24) + 8;
    fprintf(stderr, "winmm stand-in: playing %lu-byte WAV%s\n", length, (flags & SND_LOOP) ? ", looping" : "");
    return 1;
}
