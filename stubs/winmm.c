/* Stand-in for WINMM.DLL's sndPlaySound, which exists only on Windows. Built for Mono, where
   BCCPSW.exe.config maps WINMM.DLL here: it checks that the named file is a RIFF/WAVE file and
   reports on stderr what it would play; no sound device is driven. */
#include <stdio.h>
#include <string.h>

static unsigned long le32(const unsigned char *p)
{
    return p[0] | p[1] << 8 | (unsigned long)p[2] << 16 | (unsigned long)p[3] << 24;
}

/* Returns 1 when the file is a WAV file, 0 when it is missing or not a WAV, as the real call does. */
int sndPlaySound(const char *FileName, int Options)
{
    unsigned char head[12], chunk[8], fmt[16];
    unsigned long byteRate = 0, size;
    FILE *f = FileName ? fopen(FileName, "rb") : NULL;

    if (!f)
        return 0;
    if (fread(head, 1, 12, f) != 12 || memcmp(head, "RIFF", 4) || memcmp(head + 8, "WAVE", 4)) {
        fclose(f);
        return 0;
    }
    while (fread(chunk, 1, 8, f) == 8) {
        size = le32(chunk + 4);
        if (!memcmp(chunk, "fmt ", 4) && size >= 16 && fread(fmt, 1, 16, f) == 16) {
            byteRate = le32(fmt + 8);
            size -= 16;
        } else if (!memcmp(chunk, "data", 4)) {
            fprintf(stderr, "sndPlaySound: playing %s (%.2f s)\n", FileName,
                    byteRate ? (double)size / byteRate : 0.0);
            fclose(f);
            return 1;
        }
        fseek(f, (long)(size + (size & 1)), SEEK_CUR);
    }
    fclose(f);
    return 0;
}
