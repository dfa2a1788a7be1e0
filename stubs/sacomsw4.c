/* Stand-in for SACOMSW4.DLL, the Windows driver DLL of the 4-channel USB relay device, which cannot be
   had here. Built with gcc into a native library named SACOMSW4.DLL, which Mono loads for the Declare
   lines of src/SACOMSW4.vb. Device ID n is connected while a file named n exists in the folder that
   SACOMSW4_DEVICES names (the current folder where it is unset); the file holds the 4 coil states,
   one byte a channel, channels 0 to 3: 0 off, 1 on. Open, Out and In return 0 for success, 1 for failure. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

static unsigned char opened[65536];

static FILE *device_file(int16_t id, const char *mode)
{
    char path[4096];
    const char *folder = getenv("SACOMSW4_DEVICES");
    snprintf(path, sizeof path, "%s/%d", folder ? folder : ".", id);
    return fopen(path, mode);
}

/* The device's file at byte ch, for Out and In; NULL unless id is open, its file exists and ch is 0 to 3. */
static FILE *channel(int16_t id, uint8_t ch, const char *mode)
{
    FILE *f;
    if (!opened[(uint16_t)id] || ch > 3 || !(f = device_file(id, mode)))
        return NULL;
    fseek(f, ch, SEEK_SET);
    return f;
}

int16_t Sacomsw4_Device_Open(int16_t id)
{
    FILE *f;
    if (opened[(uint16_t)id] || !(f = device_file(id, "rb")))
        return 1;
    fclose(f);
    opened[(uint16_t)id] = 1;
    return 0;
}

void Sacomsw4_Device_Close(int16_t id)
{
    opened[(uint16_t)id] = 0;
}

int16_t Sacomsw4_Out(int16_t id, uint8_t ch, uint8_t onoff)
{
    FILE *f = channel(id, ch, "r+b");
    if (!f)
        return 1;
    int failed = fputc(onoff, f) == EOF;
    return fclose(f) != 0 || failed;
}

int16_t Sacomsw4_In(int16_t id, uint8_t ch, uint8_t *onoff)
{
    FILE *f = channel(id, ch, "rb");
    if (!f)
        return 1;
    int c = fgetc(f);
    fclose(f);
    if (c == EOF)
        return 1;
    *onoff = (uint8_t)c;
    return 0;
}
