/* Stand-in for the MIDI output functions of the Windows library winmm, which the form declares
 * with Lib "winmm" and Lib "winmm.dll". It is not a MIDI device and plays nothing: it reports one
 * device, hands out a handle, and prints every short message it receives on standard error, so
 * that the notes can be seen. The build compiles it into libwinmm.so beside the program. */
#include <stdio.h>
#include <stdint.h>

static int32_t next_handle = 1;

int16_t midiOutGetNumDevs(void)
{
    return 1;
}

int32_t midiOutOpen(int32_t *handle, int32_t device, int32_t callback, int32_t instance, int32_t flags)
{
    *handle = next_handle++;
    fprintf(stderr, "winmm: open device %d as handle %d\n", device, *handle);
    return 0;
}

/* A short message is packed low byte first: status, then the first and second data bytes. */
int32_t midiOutShortMsg(int32_t handle, int32_t msg)
{
    fprintf(stderr, "winmm: handle %d status %02X data %d %d\n", handle, msg & 0xFF, (msg >> 8) & 0xFF, (msg >> 16) & 0xFF);
    return 0;
}

int32_t midiOutClose(int32_t handle)
{
    fprintf(stderr, "winmm: close handle %d\n", handle);
    return 0;
}
