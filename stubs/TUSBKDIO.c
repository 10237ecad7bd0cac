/* Stand-in for the maker's driver DLL TUSBKDIO.DLL (the USB digital I/O unit's Windows driver),
 * which can't be had here. Mono loads it for Lib "TUSBKDIO.DLL" as libTUSBKDIO.DLL.so.
 * Each unit Id 0 to 15 is a text file named by its Id in the folder $TUSBKDIO_DIR (default: units).
 * A file there is a unit plugged in. It holds six numbers, decimal or 0x-hex:
 * port-1 inputs, port-2 inputs, port-1 direction, port-2 direction (0 input, 1 output),
 * port-1 latch, port-2 latch.
 * Codes: 0 done, 2 not loaded, 6 no unit, 8 bad parameter, 9 file can't be read or written. */
#include <stdio.h>
#include <stdlib.h>

enum { IN1, IN2, DIR1, DIR2, LATCH1, LATCH2, FIELDS };

static int loaded;

static void unit_path(short id, char *path, size_t size)
{
    const char *dir = getenv("TUSBKDIO_DIR");
    snprintf(path, size, "%s/%d", dir ? dir : "units", id);
}

static short read_unit(short id, long v[FIELDS])
{
    char path[4096], token[32];
    FILE *f;
    int i;

    if (!loaded)
        return 2;
    if (id < 0 || id > 15)
        return 8;
    unit_path(id, path, sizeof path);
    f = fopen(path, "r");
    if (!f)
        return 6;
    for (i = 0; i < FIELDS; i++) {
        char *end;
        if (fscanf(f, "%31s", token) != 1)
            break;
        v[i] = strtol(token, &end, token[0] == '0' && (token[1] | 32) == 'x' ? 16 : 10);
        if (*end || v[i] < 0 || v[i] > 255)
            break;
    }
    fclose(f);
    return i == FIELDS ? 0 : 9;
}

static short write_unit(short id, const long v[FIELDS])
{
    char path[4096];
    FILE *f;
    int ok;

    unit_path(id, path, sizeof path);
    f = fopen(path, "w");
    if (!f)
        return 9;
    ok = fprintf(f, "0x%02lX 0x%02lX %ld %ld 0x%02lX 0x%02lX\n",
                 v[IN1], v[IN2], v[DIR1], v[DIR2], v[LATCH1], v[LATCH2]) > 0;
    return fclose(f) == 0 && ok ? 0 : 9;
}

/* Sets one field of a unit's file: the direction or latch of port 0 or 1. */
static short set_field(short id, int first, unsigned char port, int value_ok, unsigned char value)
{
    long v[FIELDS];
    short ret = loaded && (port > 1 || !value_ok) ? 8 : read_unit(id, v);

    if (ret)
        return ret;
    v[first + port] = value;
    return write_unit(id, v);
}

/* Reads the two ports' fields that start at first: their directions or their latches. */
static short read_pair(short id, int first, unsigned char *data1, unsigned char *data2)
{
    long v[FIELDS];
    short ret = read_unit(id, v);
    if (ret == 0) {
        *data1 = (unsigned char)v[first];
        *data2 = (unsigned char)v[first + 1];
    }
    return ret;
}

void TUSBK16DIO_Load(void) { loaded = 1; }

void TUSBK16DIO_Unload(void) { loaded = 0; }

short TUSBK16DIO_Chk(short id)
{
    long v[FIELDS];
    return read_unit(id, v);
}

short TUSBK16DIO_Dir(short id, unsigned char port, unsigned char direction)
{
    return set_field(id, DIR1, port, direction <= 1, direction);
}

short TUSBK16DIO_PortWrite(short id, unsigned char port, unsigned char data)
{
    return set_field(id, LATCH1, port, 1, data);
}

short TUSBK16DIO_Read(short id, unsigned char *data1, unsigned char *data2)
{
    long v[FIELDS];
    short ret = read_unit(id, v);
    if (ret == 0) {
        *data1 = (unsigned char)(v[DIR1] ? v[LATCH1] : v[IN1]);
        *data2 = (unsigned char)(v[DIR2] ? v[LATCH2] : v[IN2]);
    }
    return ret;
}

short TUSBK16DIO_DirRead(short id, unsigned char *dir1, unsigned char *dir2)
{
    return read_pair(id, DIR1, dir1, dir2);
}

short TUSBK16DIO_OutputRead(short id, unsigned char *data1, unsigned char *data2)
{
    return read_pair(id, LATCH1, data1, data2);
}
