/* Stand-in for the Windows winmm.dll functions the program calls. There is one MIDI output device,
   which writes each short message it is given as one line on standard error ("midi 90 3C 7F"), so
   that what the program plays can be read; timer periods and sounds (no sound device) succeed. */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

typedef struct {            /* MIDIOUTCAPS as Mono marshals it here (CharSet.Auto is ANSI) */
    uint16_t wMid, wPid;
    uint32_t vDriverVersion;
    char szPname[32];
    uint16_t wTechnology, wVoices, wNotes, wChannelMask;
    uint32_t dwSupport;
} MIDIOUTCAPS;

enum { MMSYSERR_BADDEVICEID = 2, MMSYSERR_INVALHANDLE = 5 };
static int opened;

int midiOutGetNumDevs(void) { return 1; }

int midiOutGetDevCaps(uint32_t id, MIDIOUTCAPS *caps, uint32_t cb)
{
    MIDIOUTCAPS c = { .wTechnology = 7, .wVoices = 32, .wNotes = 32, .wChannelMask = 0xFFFF };
    if (id != 0) return MMSYSERR_BADDEVICEID;
    strcpy(c.szPname, "Stand-in MIDI out (stderr)");
    memcpy(caps, &c, cb < sizeof c ? cb : sizeof c);
    return 0;
}

int midiOutOpen(void **hmo, uint32_t id, intptr_t callback, intptr_t instance, uint32_t flags)
{
    if (id != 0) return MMSYSERR_BADDEVICEID;
    opened = 1;
    *hmo = (void *)1;
    return 0;
}

int midiOutClose(void *hmo)
{
    if (!opened || hmo != (void *)1) return MMSYSERR_INVALHANDLE;
    opened = 0;
    return 0;
}

int midiOutShortMsg(void *hmo, uint32_t msg)
{
    unsigned status = msg & 0xFF;
    if (!opened || hmo != (void *)1) return MMSYSERR_INVALHANDLE;
    if ((status & 0xE0) == 0xC0)     /* program change and channel pressure carry one data byte */
        fprintf(stderr, "midi %02X %02X\n", status, (msg >> 8) & 0xFF);
    else
        fprintf(stderr, "midi %02X %02X %02X\n", status, (msg >> 8) & 0xFF, (msg >> 16) & 0xFF);
    return 0;
}

int64_t timeBeginPeriod(int64_t period) { return 0; }
int64_t timeEndPeriod(int64_t period) { return 0; }

int PlaySound(const char *sound, void *hmod, int flags) { return 1; }
