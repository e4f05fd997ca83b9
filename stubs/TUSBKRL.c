/*
 * Stand-in for the relay unit driver TUSBKRL.DLL, which is a Windows driver for a USB device
 * and can't be had here. It exports the six functions that src/TUSBKDIO.vb declares and keeps
 * one output byte for each unit ID 0..15 in memory.
 *
 * Which IDs are attached: the file named by the environment variable TUSBKRL_UNITS lists them
 * (e.g. "0 3"). It is read on every call, so editing the file plugs or unplugs a unit while the
 * program runs. No variable or no file means no unit is attached.
 *
 * Result codes are the ones TUSBKRL_ErrorDisp knows: 0 done, 2 driver not initialised,
 * 6 device not found, 8 parameter error.
 */
#include <stdio.h>
#include <stdlib.h>

static int loaded;
static unsigned char outputs[16];

static int attached(short id)
{
    const char *path = getenv("TUSBKRL_UNITS");
    FILE *f;
    int unit, found = 0;

    if (id < 0 || id > 15 || path == NULL || (f = fopen(path, "r")) == NULL)
        return 0;
    while (!found && fscanf(f, " %d%*[^0-9]", &unit) == 1)
        found = unit == id;
    fclose(f);
    return found;
}

void TUSBKRL_Load(void) { loaded = 1; }

void TUSBKRL_Unload(void) { loaded = 0; }

short TUSBKRL_Chk(short id)
{
    if (!loaded)
        return 2;
    return attached(id) ? 0 : 6;
}

short TUSBKRL_Read(short id, unsigned char *data)
{
    short result = TUSBKRL_Chk(id);
    if (result == 0)
        *data = outputs[id];
    return result;
}

short TUSBKRL_Set(short id, unsigned char data)
{
    short result = TUSBKRL_Chk(id);
    if (result == 0)
        outputs[id] = data;
    return result;
}

short TUSBKRL_BitSet(short id, unsigned char bit, unsigned char data)
{
    short result = TUSBKRL_Chk(id);
    if (result != 0)
        return result;
    if (bit > 7 || data > 1)
        return 8;
    if (data)
        outputs[id] |= (unsigned char)(1 << bit);
    else
        outputs[id] &= (unsigned char)~(1 << bit);
    return 0;
}
