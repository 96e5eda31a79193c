/* Stand-in for the ADK USB-IO board: its driver AdkUsbIo.DLL (UsbIo_Open_mask, UsbIo_OpenPipe,
 * UsbIo_Close) and the kernel32 calls that src/USB_IO.vb makes on the board's pipes (WriteFile,
 * ReadFile, CloseHandle, GetTickCount). Built once as libkernel32.so, with AdkUsbIo.DLL a link to it,
 * so that both names share one board.
 *
 * The board is the text file named by USBIO_BOARD: numbers separated by blanks, status byte 0 (bit 0
 * is the EXTIO flag) and then input ports 0 to 7, read afresh at every status or input read. Each write
 * of the output ports (pipe 3) writes the 8 output bytes to USBIO_BOARD + ".out". The serial channel
 * is a loopback plug: what is sent on pipe 5 comes back on the next read of pipe 2. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>
#include <time.h>

#define VENDOR 0xB1D
#define PRODUCT 0x10
#define MASK_VENDOR 0x4
#define MASK_PRODUCT 0x8
#define DEVICE 1
#define PIPE_BASE 100
#define PIPES 6

enum { STATUS, COMMAND, SERIAL_IN, OUT_PORTS, IN_PORTS, SERIAL_OUT };

static int device_open;
static int pipe_open[PIPES];
static uint8_t serial[4096];
static int serial_len;

/* The pipe number of an open pipe handle, or -1. */
static int pipe_of(int handle)
{
    int pipe = handle - PIPE_BASE;
    return pipe >= 0 && pipe < PIPES && pipe_open[pipe] ? pipe : -1;
}

/* Reads the status byte and the 8 input ports; 0 when no board file is there. */
static int read_board(int values[9])
{
    const char *name = getenv("USBIO_BOARD");
    FILE *f = name ? fopen(name, "r") : NULL;
    int i;
    if (!f)
        return 0;
    memset(values, 0, 9 * sizeof(int));
    for (i = 0; i < 9 && fscanf(f, "%i", &values[i]) == 1; i++)
        ;
    fclose(f);
    return 1;
}

static int write_outputs(const uint8_t *data, int count)
{
    char name[4096];
    FILE *f;
    int i;
    snprintf(name, sizeof name, "%s.out", getenv("USBIO_BOARD") ? getenv("USBIO_BOARD") : "");
    if (!(f = fopen(name, "w")))
        return 0;
    for (i = 0; i < 8; i++)
        fprintf(f, i < 7 ? "%d " : "%d\n", i < count ? data[i] : 0);
    return fclose(f) == 0;
}

int UsbIo_Open_mask(int flag, uint8_t class_code, uint8_t subclass, int16_t vendor, int16_t product,
                    uint8_t bcd_device)
{
    int values[9];
    (void)class_code; (void)subclass; (void)bcd_device;
    if (!read_board(values) || ((flag & MASK_VENDOR) && vendor != VENDOR)
        || ((flag & MASK_PRODUCT) && product != PRODUCT))
        return -1;
    device_open = 1;
    return DEVICE;
}

int UsbIo_OpenPipe(int usb, uint8_t interface_num, uint8_t pipe)
{
    if (usb != DEVICE || !device_open || interface_num != 0 || pipe >= PIPES)
        return -1;
    pipe_open[pipe] = 1;
    return PIPE_BASE + pipe;
}

int UsbIo_Close(int usb)
{
    if (usb != DEVICE || !device_open)
        return 0;
    device_open = 0;
    memset(pipe_open, 0, sizeof pipe_open);
    return 1;
}

int CloseHandle(int handle)
{
    int pipe = pipe_of(handle);
    if (pipe < 0)
        return 0;
    pipe_open[pipe] = 0;
    return 1;
}

int WriteFile(int handle, const uint8_t *buffer, int count, int *written, int overlapped)
{
    int pipe = pipe_of(handle);
    (void)overlapped;
    *written = 0;
    if (pipe == OUT_PORTS) {
        if (!write_outputs(buffer, count))
            return 0;
    } else if (pipe == SERIAL_OUT) {
        if (count > (int)sizeof serial - serial_len)
            count = (int)sizeof serial - serial_len;
        memcpy(serial + serial_len, buffer, count);
        serial_len += count;
    } else if (pipe != COMMAND) {
        return 0;
    }
    *written = count;
    return 1;
}

int ReadFile(int handle, uint8_t *buffer, int count, int *read, int overlapped)
{
    int pipe = pipe_of(handle), values[9], i;
    (void)overlapped;
    *read = 0;
    if (pipe == SERIAL_IN) {
        if (count > serial_len)
            count = serial_len;
        memcpy(buffer, serial, count);
        serial_len -= count;
        memmove(serial, serial + count, serial_len);
    } else if ((pipe == STATUS || pipe == IN_PORTS) && read_board(values)) {
        for (i = 0; i < count; i++)
            buffer[i] = pipe == STATUS ? (i == 0 ? values[0] : 0) : (i < 8 ? values[1 + i] : 0);
    } else {
        return 0;
    }
    *read = count;
    return 1;
}

int GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int)(uint32_t)(now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
