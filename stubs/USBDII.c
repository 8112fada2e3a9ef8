/*
 * Stand-in for the board maker's driver USBDII.dll and for kernel32's Sleep, built into
 * libUSBDII.so (Mono reaches it through the dllmap in stubs/App.config). No board can be had
 * here, so a board is a text file: board-<type>-<id>.txt in the folder named by USBDII_BOARDS
 * (the working folder when unset). It holds whitespace-separated decimal numbers: 16 digital
 * port bytes (addresses 0-15), 8 analog readings (channels 0-7), then the 4 power-on bytes;
 * missing numbers count as 0. Each call reads the file afresh and each write rewrites it.
 * Calls return 1 on success and 0 when the handle is closed, of the other family, the address
 * is out of range or the board's file is gone (which also closes the handle).
 */
#include <stdio.h>
#include <stdlib.h>
#include <time.h>

#define HANDLES 64
#define DIGITAL 16
#define ANALOG 8
#define VALUES (DIGITAL + ANALOG + 4)

enum { CLOSED, HID, COM };

static struct { int family, type, id; } handles[HANDLES];

static void board_path(int type, int id, char *path, size_t size)
{
    const char *dir = getenv("USBDII_BOARDS");
    snprintf(path, size, "%s/board-%d-%d.txt", dir && *dir ? dir : ".", type, id);
}

static int board_read(int h, int values[VALUES])
{
    char path[4096];
    FILE *f;
    int i;
    board_path(handles[h].type, handles[h].id, path, sizeof path);
    if (!(f = fopen(path, "r"))) {
        handles[h].family = CLOSED;
        return 0;
    }
    for (i = 0; i < VALUES; i++)
        values[i] = 0;
    for (i = 0; i < VALUES && fscanf(f, "%d", &values[i]) == 1; i++)
        ;
    fclose(f);
    return 1;
}

static int board_write(int h, const int values[VALUES])
{
    char path[4096];
    FILE *f;
    int i;
    board_path(handles[h].type, handles[h].id, path, sizeof path);
    if (!(f = fopen(path, "w")))
        return 0;
    for (i = 0; i < VALUES; i++)
        fprintf(f, "%d%c", values[i], i == DIGITAL - 1 || i == DIGITAL + ANALOG - 1 || i == VALUES - 1 ? '\n' : ' ');
    return fclose(f) == 0;
}

/* Index of an open handle of the family, or -1. */
static int handle_of(int family, int handle)
{
    int h = handle - 1;
    return h >= 0 && h < HANDLES && handles[h].family == family ? h : -1;
}

static int open_device(int family, int type, int id)
{
    char path[4096];
    FILE *f;
    int h;
    board_path(type, id, path, sizeof path);
    if (!(f = fopen(path, "r")))
        return -1;
    fclose(f);
    for (h = 0; h < HANDLES; h++)
        if (family == COM && handles[h].family == COM && handles[h].type == type && handles[h].id == id)
            return -1;
    for (h = 0; h < HANDLES; h++)
        if (handles[h].family == CLOSED) {
            handles[h].family = family;
            handles[h].type = type;
            handles[h].id = id;
            return h + 1;
        }
    return -1;
}

/* Stores value at index first + address when address is below count. */
static int store(int family, int handle, int first, int count, int address, int value)
{
    int values[VALUES], h = handle_of(family, handle);
    if (h < 0 || address < 0 || address >= count || !board_read(h, values))
        return 0;
    values[first + address] = value;
    return board_write(h, values);
}

static int load(int family, int handle, int first, int count, int address, int *value)
{
    int values[VALUES], h = handle_of(family, handle);
    if (h < 0 || address < 0 || address >= count || !board_read(h, values))
        return 0;
    *value = values[first + address];
    return 1;
}

static int close_device(int family, int handle)
{
    int h = handle_of(family, handle);
    if (h < 0)
        return 0;
    handles[h].family = CLOSED;
    return 1;
}

int hid_OpenDevice(int type, int id) { return open_device(HID, type, id); }
int com_OpenDevice(int type, int id, int com) { (void)com; return open_device(COM, type, id); }
int hid_CloseDevice(int h) { return close_device(HID, h); }
int com_CloseDevice(int h) { return close_device(COM, h); }
int hid_SetDigitalByte(int h, int address, unsigned char data) { return store(HID, h, 0, DIGITAL, address, data); }
int com_SetDigitalByte(int h, int address, unsigned char data) { return store(COM, h, 0, DIGITAL, address, data); }
int hid_GetDigitalByte(int h, int address, int *data) { return load(HID, h, 0, DIGITAL, address, data); }
int com_GetDigitalByte(int h, int address, int *data) { return load(COM, h, 0, DIGITAL, address, data); }
int hid_GetAnalogChannel(int h, int channel, int *data) { return load(HID, h, DIGITAL, ANALOG, channel, data); }
int hid_write(int h, int address, int data) { return store(HID, h, 0, DIGITAL, address, data); }

int hid_SetInit(int handle, unsigned char b0, unsigned char b1, unsigned char b2, unsigned char b3, int flag, unsigned char data)
{
    int values[VALUES], h = handle_of(HID, handle);
    (void)flag;
    (void)data;
    if (h < 0 || !board_read(h, values))
        return 0;
    values[DIGITAL + ANALOG] = b0;
    values[DIGITAL + ANALOG + 1] = b1;
    values[DIGITAL + ANALOG + 2] = b2;
    values[DIGITAL + ANALOG + 3] = b3;
    return board_write(h, values);
}

void Sleep(unsigned int milliseconds)
{
    struct timespec t = { milliseconds / 1000, (milliseconds % 1000) * 1000000L };
    nanosleep(&t, NULL);
}
