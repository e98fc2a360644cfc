/* Stand-in for Windows' hid.dll, setupapi.dll, kernel32.dll and user32.dll and for the USB
 * dimension gauge, which can't be had here. Built once and installed as libhid.so,
 * libsetupapi.so, libkernel32.so and libuser32.so, where Mono looks for those DLLs, it exports
 * the entry points the program declares and presents one gauge (vendor 0x1234, product 0x0010).
 * The gauge answers the program's output reports [0, command, argument] with an input report
 * [0, b1, b2]:
 *   command 50, argument 100: the reading in hundredths of a mm, b1 its low byte, b2 its high
 *     seven bits with bit 7 the sign; the reading (in mm, e.g. 6.50) is read from the text file
 *     named by GAUGE_READING_FILE (default /tmp/gauge-reading.txt) each time, 0.00 without it;
 *   command 80, argument 5: the number of stored stones, b1 = 5 and b2 = 0xFF (none stored);
 *   any other command: b1 = the argument, b2 = 0. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef struct { uint32_t a; uint16_t b, c; uint8_t d[8]; } GUID;
typedef struct { int32_t size; int16_t vendor, product, version; } HIDD_ATTRIBUTES;
typedef struct { int16_t usage, usage_page, input_length, output_length, feature_length, rest[27]; } HIDP_CAPS;

static const GUID hid_guid = {0x4D1E55B2, 0xF16F, 0x11CF, {0x88, 0xCB, 0x00, 0x11, 0x11, 0x00, 0x00, 0x30}};
static const char device_path[] = "\\\\?\\hid#vid_1234&pid_0010#gauge#{4d1e55b2-f16f-11cf-88cb-001111000030}";
static volatile uint8_t command, argument;

static int reading_hundredths(void) {
    const char *name = getenv("GAUGE_READING_FILE");
    FILE *file = fopen(name ? name : "/tmp/gauge-reading.txt", "r");
    double mm = 0;
    if (file) {
        if (fscanf(file, "%lf", &mm) != 1) mm = 0;
        fclose(file);
    }
    return (int)(mm * 100 + (mm < 0 ? -0.5 : 0.5));
}

static void answer(uint8_t *report, int length) {
    uint8_t b1 = argument, b2 = 0;
    if (command == 50 && argument == 100) {
        int value = reading_hundredths(), size = abs(value);
        b1 = size & 0xFF;
        b2 = ((size >> 8) & 0x7F) | (value < 0 ? 0x80 : 0);
    } else if (command == 80 && argument == 5) {
        b2 = 0xFF;
    }
    memset(report, 0, length);
    if (length > 2) { report[1] = b1; report[2] = b2; }
}

static int take(const uint8_t *report, int length) {
    if (length < 3) return 0;
    command = report[1];
    argument = report[2];
    return 1;
}

/* hid.dll */
void HidD_GetHidGuid(GUID *guid) { *guid = hid_guid; }
int HidD_GetAttributes(int handle, HIDD_ATTRIBUTES *attributes) {
    attributes->vendor = 0x1234; attributes->product = 0x0010; attributes->version = 1;
    return handle > 0;
}
int HidD_GetPreparsedData(int handle, void **data) { *data = (void *)&hid_guid; return handle > 0; }
int HidD_FreePreparsedData(void *data) { return 1; }
int HidP_GetCaps(void *data, HIDP_CAPS *caps) {
    memset(caps, 0, sizeof *caps);
    caps->usage = 1; caps->usage_page = (int16_t)0xFF00;
    caps->input_length = caps->output_length = caps->feature_length = 3;
    return 0x00110000; /* HIDP_STATUS_SUCCESS */
}
int HidD_FlushQueue(int handle) { return 1; }
int HidD_SetOutputReport(int handle, uint8_t *report, int length) { return take(report, length); }
int HidD_SetFeature(int handle, uint8_t *report, int length) { return take(report, length); }
int HidD_GetInputReport(int handle, uint8_t *report, int length) { answer(report, length); return 1; }
int HidD_GetFeature(int handle, uint8_t *report, int length) { answer(report, length); return 1; }

/* setupapi.dll: one present HID interface */
void *SetupDiGetClassDevsW(GUID *guid, void *enumerator, void *parent, int flags) { return (void *)&hid_guid; }
int SetupDiEnumDeviceInterfaces(void *set, void *info, GUID *guid, int index, void *data) { return index == 0; }
int SetupDiGetDeviceInterfaceDetailW(void *set, void *data, uint8_t *detail, int size, int *required, void *info) {
    int needed = 4 + 2 * (int)sizeof device_path;
    if (required) *required = needed;
    if (!detail || size < needed) return 0;
    for (size_t i = 0; i < sizeof device_path; i++) { detail[4 + 2 * i] = device_path[i]; detail[5 + 2 * i] = 0; }
    return 1;
}
int SetupDiDestroyDeviceInfoList(void *set) { return 1; }

/* kernel32.dll: files are the gauge, events are always signalled */
int CreateFileW(const uint16_t *name, int access, int share, void *security, int disposition, int flags, int templ) {
    static int next = 100;
    return name ? next++ : -1;
}
int CloseHandle(intptr_t handle) { return 1; }
void *CreateEventW(void *attributes, int manual, int initial, const uint16_t *name) { return (void *)&hid_guid; }
int WriteFile(int handle, uint8_t *report, int length, int *written, void *overlapped) {
    if (written) *written = length;
    return take(report, length);
}
int ReadFile(int handle, uint8_t *report, int length, int *read, void *overlapped) {
    answer(report, length);
    if (read) *read = length;
    return 1;
}
int WaitForSingleObject(void *handle, int milliseconds) { return 0; }
int CancelIo(int handle) { return 1; }

/* user32.dll */
void *RegisterDeviceNotificationW(void *recipient, void *filter, int flags) { return (void *)&hid_guid; }
