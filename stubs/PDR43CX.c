/*
 * Stand-in for PDR43CX.dll, the card printer's USB library (the CXCMD_ Declares of CXCMD.vb).
 * It simulates one or more USB printers kept in a plain text state file beside this library,
 * PDR43CX.state.txt (the folder is found with dladdr). The file is written with defaults on first
 * use and whenever a key is missing; every call reads it again, so a hand edit shows at the next
 * poll, and every call that changes a printer writes it back (comments added by hand are not
 * kept). Results are 0 for success and the negative codes of CXError's table for errors.
 *
 * State file: "key = value" lines, '#' starts a comment line.
 *     printers = N            how many printers are connected: the first N [printer n] sections
 *                             (sections past N are kept, as printers unplugged)
 *     [printer n]             n = 0, 1, ...; each section holds:
 *     slot, scsi              ids that ScanPrinter/ScanPrinterNext report and every call names
 *                             the printer by; the program shows scsi + 1 as "USB:Unit<scsi+1>"
 *     test_unit_ready         result of TestUnitReady (0; -16964864: operator panel in use)
 *     printer_result          GetPrinterStatus printer error: 0, or a code such as -16961536
 *                             (out of cards) that the status page shows with its message
 *     printer_status          GetPrinterStatus status: 0 ready, 1 initialising, 5 cleaning, 7
 *                             preheating, 62 power save ...; 3, 51, 52, 53, 55, 56, 57, 61 and 63
 *                             mean a card is in the printer (Check_Card_Position), so a settings
 *                             write waits in WaitForm until the value changes
 *     lami_result, lami_status  the same for the laminator; lami_status 255 marks lami_result as
 *                             an error byte (0x59 is shown as laminator error 05000059)
 *     security_lock           0 unlocked, 1 locked (ModeSense page 40 byte 59 always shows it)
 *     security_password       the key set by SecurityLock, empty while none is set
 *     download_mode           1 after SendDiagnostic 0x10 (download preparation), 0 after 0x16
 *     last_diagnostic         mode, pattern and count of the last SendDiagnostic
 *     test_print              last test print pattern asked for (SendDiagnostic mode 1: 7
 *                             one-sided, 23 two-sided standard pattern, 9, 10, 11, 32, 33, 44
 *                             setting sheets) and test_prints, how many were asked for in all
 *     restarts                restarts asked for (SendDiagnostic 0x16, pattern 0xFFFF8000)
 *     rezero_action, rezeros  last RezeroUnit action (31: restart) and how many were sent
 *     firmware_file, firmware_size, firmware_data_id, firmware_updates
 *                             the last file UpdateFirmware read, its size in bytes, its data id,
 *                             and how many updates were made
 *     inquiry, mode_page_P, log_page_P, buffer_B
 *                             byte strings in hex ("0A 1B ..."), as the printer returns them
 *
 * Byte layouts (offsets as Common.vb parses them):
 *     inquiry (StandardInquiry, 96 bytes): 0 device type 2 (printer), 4 additional length;
 *         32-39 printer firmware version, 50-57 laminator firmware version, 71-78 configuration
 *         version, 79-86 table version (text, ends at a zero byte); options 40 magnetic encoder
 *         (0 none, 1 ISO, 2 JIS), 41 contact IC (0, 1 ISO, 2 JIS), 42 contactless IC writer,
 *         43 contactless antenna, 44 card turn-over, 45 back heater (card fix), 46 security
 *         lock, 47 laminator (0 none, 1 or 2), 87 firmware id 1 (1: film read from its tag)
 *     mode_page_P (ModeSense/ModeSelect): 4-byte header (byte 0 = bytes that follow), page code
 *         at 4, page length at 5, fields from 6. ModeSelect sends the page without the header
 *         (code at 0, length at 1), so its offsets are 4 lower, except page 40, which it packs
 *         in its own order (see select_fields below); bytes it sends as 0xFF outside those
 *         fields are ignored.
 *         24: 6 print quality (0 fine, 1 fast), 10/11 overcoat front/back (0-9, 10 off, 255 not
 *             offered), 12 card material (0 PVC, 1 PET-G, 2 HR-PET-G), 14 eject speed (8 + -1..1),
 *             16 antenna offset (50 - -2..2)
 *         25: 9 LCD font (0 system, 1 external)
 *         30: 11 cleaning picture after this many hundred cleanings (0: never)
 *         35: 6 ink ribbon code (0 YMCK, 2 YMCK-PO, 3 K, 4 YMCKK, 5 YMCK-UV, 6 K-UV-K, 252-255 tag
 *             faults), 8-9 ink panels (high byte first), 12-17 ink lot number (text)
 *         36: 6 film tag code (0 standard 1000), 7 film level 0-50, 8-9 film panels, 12-17 film
 *             lot number
 *         40: 12 heat roller temperature control, 20 media guard print, 24 film code (0 standard
 *             1000, 2 standard 750), 26 card thickness (0 standard, 2 thin), 27 standby mode,
 *             37 retransfer temperature 0-4, 38/39 retransfer speed front/back 0-5, 40 card fix
 *             temperature 0-5 (6 and up: off), 41 card fix speed 0-4, 43 film peeling wait,
 *             45 K black level, 46 K black mode, 47/48 special panel A0/A1 levels, 49 buzzer
 *             (0 on), 50 power save (0-7: 5 to 60 minutes, 8 off), 51 film level 0-10, 52 ink
 *             level 0-50, 53 cards (0 present, 2 out), 54 YMC level (levels 0-6, 3 = normal),
 *             55 LCD backlight 0-7, 58 counter shown on the LCD (0 total, 1 head, 2 free,
 *             3 cleaning, 4 error), 59 security lock, 60/61 preheat time front/back 0-5 (255 not
 *             offered), 62 back cooling (0 off, 1 on, 255 not offered)
 *         42: 6 ISO mode, 7 JIS mode (0 Lo-Co, 1 Hi-Co), 11 media guard retries 0-3
 *         44: 6 laminate mode (0 laminate, 1 pass through), 7/8/9 top film type (0 patch,
 *             1 overlay), stop position (7 + -7..7) and heat roller temperature (90 + 5 * n
 *             degrees), 10 speed (3.0 + 0.5 * n mm/s), 11 film cassettes (0 none, 1 top,
 *             2 bottom, 3 both), 12 cooling time index, 13 heat roller control, 18/19/20 bottom
 *             film type, stop position, heat roller temperature
 *         45: 6-9 IPv4 address, 10-13 mask, 14-17 gateway, 18 session timeout (0 none, 1-4: 10,
 *             20, 30, 60 minutes), 19 DHCP, 20 host interface (0 wired, 1 Wi-Fi), 21-30 printer
 *             name (space padded), 31/32 IPsec mode/type, 33 IPv6 prefix length, 34 IPv6 (0 on,
 *             1 off), 35-50 IPv6 gateway, 51-66 IPv6 address
 *     log_page_P (LogSense): page code at 0, length of the rest at 2-3, then 8-byte parameters
 *         from 4: code (2 bytes), control, length 4, value (4 bytes, high byte first).
 *         56: 8 total prints, 16 free counter (LogSelect mode 0 resets it), 24 head, 32 cleaning,
 *             40 error cards.  58: 8 laminated cards, 16 laminator cleanings.
 *     buffer_B (ReadBuffer/WriteBuffer, any id; a write stores the bytes at its offset):
 *         96 current job: 48 UTF-16LE characters, 16 owner then 32 document name, zero ended
 *         112 MAC address (6 bytes)
 *         160 (0xA0) IPsec: byte 0 is 0 for off, else the type (1 pre-shared key, 2 certificate)
 *         161 (0xA1) clock sent by PutSyncTime: year - 1900, month - 1, day - 1, hour, minute,
 *             second, 0, 0
 *         128-132 IPsec downloads (DownLoadData): 128 pre-shared key, 129 certificate, 130 private
 *             key, 131 key password, 132 authority certificate; a write in download mode
 *             replaces the page's bytes
 */
#define _GNU_SOURCE
#include <stddef.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* Codes from CXError's table. */
#define ERR_PARAMETER       (-150994945)    /* 09000001: invalid parameter */
#define ERR_NO_PRINTER      (-150994946)    /* 09000002: printer not found; also ends a scan */
#define ERR_FILE_READ       (-150994948)    /* 09000004: file could not be read */

/* SecurityLock commands, as SecurityLock_Set sends them. */

#define MAX_PRINTERS 10
#define MAX_BLOBS    40
#define STATE_NAME   "PDR43CX.state.txt"
#include "printer_state.h"

enum blob_kind { INQUIRY, MODE_PAGE, LOG_PAGE, BUFFER };
static const char *const blob_names[] = { "inquiry", "mode_page_", "log_page_", "buffer_" };

struct blob {
    int kind, id, len;
    unsigned char *data;
};

struct printer {
    int slot, scsi;
    int test_unit_ready, printer_result, printer_status, lami_result, lami_status;
    int security_lock;
    char security_password[64];
    int download_mode;
    char last_diagnostic[64];
    int test_print, test_prints, restarts, rezero_action, rezeros;
    char firmware_file[1024];
    long firmware_size;
    int firmware_data_id, firmware_updates;
    int nblobs;
    struct blob blobs[MAX_BLOBS];
};

enum scalar_type { INT, TEXT, LONG };
static const struct scalar {
    const char *key;
    int type;
    size_t off, size;
} scalars[] = {
#define S(key, type) { #key, type, offsetof(struct printer, key), sizeof(((struct printer *)0)->key) }
    S(slot, INT), S(scsi, INT),
    S(test_unit_ready, INT), S(printer_result, INT), S(printer_status, INT),
    S(lami_result, INT), S(lami_status, INT),
    S(security_lock, INT), S(security_password, TEXT),
    S(download_mode, INT), S(last_diagnostic, TEXT), S(test_print, INT), S(test_prints, INT),
    S(restarts, INT), S(rezero_action, INT), S(rezeros, INT),
    S(firmware_file, TEXT), S(firmware_size, LONG), S(firmware_data_id, INT),
    S(firmware_updates, INT),
#undef S
};
#define NSCALARS (sizeof(scalars) / sizeof(scalars[0]))

/* The state as read by the current call. */
static int printer_count;
static int section_count;
static struct printer printers[MAX_PRINTERS];

/*
 * ModeSelect field -> ModeSense offset, as Common.PutModeSelect packs a page and
 * Common.GetModeSense reads it back.
 */
static const struct select_field {
    int page, select, sense, len;
} select_fields[] = {
    { 24, 2, 6, 1 },        /* print quality */
    { 24, 6, 10, 3 },       /* overcoat front, overcoat back, card material */
    { 24, 10, 14, 1 },      /* eject speed */
    { 24, 12, 16, 1 },      /* antenna offset */
    { 25, 5, 9, 1 },        /* LCD font */
    { 40, 4, 37, 5 },       /* retransfer temperature, speed front/back; card fix temp, speed */
    { 40, 11, 20, 1 },      /* media guard print */
    { 40, 12, 27, 1 },      /* standby mode */
    { 40, 13, 45, 4 },      /* K black level, K black mode, A0 level, A1 level */
    { 40, 17, 24, 1 },      /* film code */
    { 40, 18, 12, 1 },      /* heat roller temperature control */
    { 40, 19, 26, 1 },      /* card thickness */
    { 40, 21, 49, 2 },      /* buzzer, power save */
    { 40, 23, 54, 2 },      /* YMC level, LCD backlight */
    { 40, 27, 58, 1 },      /* counter shown on the LCD */
    { 40, 28, 60, 3 },      /* preheat time front/back, back cooling */
    { 42, 2, 6, 2 },        /* ISO mode, JIS mode */
    { 42, 7, 11, 1 },       /* media guard retries */
    { 44, 2, 6, 5 },        /* laminate mode, top film type, position, temperature; speed */
    { 44, 8, 12, 2 },       /* cooling time, heat roller control */
    { 44, 14, 18, 3 },      /* bottom film type, position, temperature */
    { 45, 2, 6, 26 },       /* IPv4 address, mask, gateway; session timeout, DHCP, host */
                            /* interface, printer name, IPsec mode */
    { 45, 29, 33, 34 },     /* IPv6 prefix length, IPv6 on/off, IPv6 gateway, IPv6 address */
};
#define NSELECT (sizeof(select_fields) / sizeof(select_fields[0]))

/* ------------------------------------------------------------------ state file */

static struct blob *find_blob(struct printer *p, int kind, int id)
{
    int i;

    for (i = 0; i < p->nblobs; i++)
        if (p->blobs[i].kind == kind && (kind == INQUIRY || p->blobs[i].id == id))
            return &p->blobs[i];
    return NULL;
}

/* The blob of that kind and id, created empty when missing; NULL when the table is full. */
static struct blob *get_blob(struct printer *p, int kind, int id)
{
    struct blob *b = find_blob(p, kind, id);

    if (b == NULL && p->nblobs < MAX_BLOBS) {
        b = &p->blobs[p->nblobs++];
        b->kind = kind;
        b->id = id;
        b->len = 0;
        b->data = NULL;
    }
    return b;
}

/* Makes b at least len bytes long, new bytes zero. Returns 0 when memory runs out. */
static int grow_blob(struct blob *b, int len)
{
    unsigned char *data;

    if (len <= b->len)
        return 1;
    if ((data = realloc(b->data, len)) == NULL)
        return 0;
    memset(data + b->len, 0, len - b->len);
    b->data = data;
    b->len = len;
    return 1;
}

static void free_printer(struct printer *p)
{
    int i;

    for (i = 0; i < p->nblobs; i++)
        free(p->blobs[i].data);
    memset(p, 0, sizeof(*p));
}

/* Stores value bytes at off; a number is stored high byte first over n bytes. */
static void put_number(unsigned char *d, int off, unsigned long value, int n)
{
    while (n-- > 0) {
        d[off + n] = value & 0xFF;
        value >>= 8;
    }
}

static void put_text(unsigned char *d, int off, const char *s)
{
    memcpy(d + off, s, strlen(s));
}

/* A new mode page of size bytes with its header filled in. */
static unsigned char *mode_page(struct printer *p, int page, int size)
{
    struct blob *b = get_blob(p, MODE_PAGE, page);

    grow_blob(b, size);
    b->data[0] = size - 1;
    b->data[4] = page;
    b->data[5] = size - 6;
    return b->data;
}

/* A new log page with its header and count 4-byte parameters, numbered from 1. */
static unsigned char *log_page(struct printer *p, int page, int count)
{
    struct blob *b = get_blob(p, LOG_PAGE, page);
    int i;

    grow_blob(b, 4 + 8 * count);
    b->data[0] = page;
    put_number(b->data, 2, 8 * count, 2);
    for (i = 0; i < count; i++) {
        put_number(b->data, 4 + 8 * i, i + 1, 2);
        b->data[4 + 8 * i + 3] = 4;
    }
    return b->data;
}

static unsigned char *buffer(struct printer *p, int id, int size)
{
    struct blob *b = get_blob(p, BUFFER, id);

    grow_blob(b, size);
    return b->data;
}

/* Printer n as it is before anyone changed it. */
static void default_printer(struct printer *p, int n)
{
    struct blob *b;
    unsigned char *d;
    char name[16];
    const char *owner = "operator", *document = "Member card 0012";
    int i;

    memset(p, 0, sizeof(*p));
    p->slot = 0;
    p->scsi = n;

    b = get_blob(p, INQUIRY, 0);
    grow_blob(b, 96);
    d = b->data;
    d[0] = 0x02;                        /* device type: printer */
    d[4] = 96 - 5;                      /* additional length */
    put_text(d, 32, "1.10");            /* printer firmware version */
    d[40] = 1;                          /* magnetic encoder: ISO */
    d[41] = 0;                          /* contact IC encoder: none */
    d[42] = 0;                          /* contactless IC writer: none */
    d[43] = 1;                          /* contactless antenna */
    d[44] = 1;                          /* card turn-over */
    d[45] = 1;                          /* back heater (card fix) */
    d[46] = 1;                          /* security lock */
    d[47] = n == 0 ? 1 : 0;             /* laminator on the first printer only */
    if (n == 0)
        put_text(d, 50, "1.02");        /* laminator firmware version */
    put_text(d, 71, "1.00");            /* configuration version */
    put_text(d, 79, "1.00");            /* table version */
    d[87] = 1;                          /* firmware id 1: film read from its tag */

    d = mode_page(p, 24, 24);
    d[6] = 0;                           /* print quality: fine */
    d[10] = 2;                          /* overcoat front: 2 */
    d[11] = 10;                         /* overcoat back: off */
    d[12] = 0;                          /* card material: PVC */
    d[14] = 8;                          /* eject speed: 8 + 0 */
    d[16] = 50;                         /* antenna offset: 50 - 0 */

    d = mode_page(p, 25, 30);
    d[9] = 0;                           /* LCD font: system */

    d = mode_page(p, 30, 16);
    d[11] = 5;                          /* cleaning picture from 500 cleanings */

    d = mode_page(p, 35, 20);
    d[6] = 0;                           /* ink ribbon: YMCK */
    put_number(d, 8, 500, 2);           /* ink panels */
    put_text(d, 12, "M00123");          /* ink lot number */

    d = mode_page(p, 36, 20);
    d[6] = 0;                           /* film tag: standard 1000 */
    d[7] = 40;                          /* film level 40 of 50 */
    put_number(d, 8, 1000, 2);          /* film panels */
    put_text(d, 12, "F00456");          /* film lot number */

    d = mode_page(p, 40, 64);
    d[12] = 1;                          /* heat roller temperature control: on */
    d[20] = 0;                          /* media guard print: off */
    d[24] = 0;                          /* film: standard 1000 */
    d[26] = 0;                          /* card thickness: standard */
    d[27] = 0;                          /* standby mode */
    d[37] = 2;                          /* retransfer temperature */
    d[38] = 2;                          /* retransfer speed front */
    d[39] = 3;                          /* retransfer speed back */
    d[40] = 3;                          /* card fix temperature */
    d[41] = 2;                          /* card fix speed */
    d[43] = 2;                          /* film peeling wait */
    d[45] = 3;                          /* K black level: normal */
    d[46] = 0;                          /* K black mode */
    d[47] = 3;                          /* A0 level: normal */
    d[48] = 3;                          /* A1 level: normal */
    d[49] = 0;                          /* buzzer: on */
    d[50] = 1;                          /* power save: 10 minutes */
    d[51] = 8;                          /* film level 8 of 10 */
    d[52] = n == 0 ? 35 : 10;           /* ink level of 50 */
    d[53] = 0;                          /* cards present */
    d[54] = 3;                          /* YMC level: normal */
    d[55] = 3;                          /* LCD backlight */
    d[58] = 0;                          /* LCD counter: total */
    d[59] = 0;                          /* security lock (kept in security_lock) */
    d[60] = 2;                          /* preheat time front */
    d[61] = 2;                          /* preheat time back */
    d[62] = 1;                          /* back cooling: on */

    d = mode_page(p, 42, 14);
    d[6] = 0;                           /* ISO mode: Lo-Co */
    d[7] = 0;                           /* JIS mode: Lo-Co */
    d[11] = 1;                          /* media guard retries */

    d = mode_page(p, 44, 28);
    d[6] = 0;                           /* laminate mode: laminate */
    d[7] = 0;                           /* top film type: patch */
    d[8] = 7;                           /* top film stop position: 7 + 0 */
    d[9] = 12;                          /* top heat roller: 150 degrees */
    d[10] = 4;                          /* speed: 5.0 mm/s */
    d[11] = 3;                          /* film cassettes: top and bottom */
    d[12] = 3;                          /* cooling time: 10 seconds */
    d[13] = 1;                          /* heat roller control: on */
    d[18] = 0;                          /* bottom film type: patch */
    d[19] = 7;                          /* bottom film stop position: 7 + 0 */
    d[20] = 12;                         /* bottom heat roller: 150 degrees */

    d = mode_page(p, 45, 84);
    put_number(d, 6, 0x7F00000BUL + n, 4);  /* IPv4 address 127.0.0.11 + n */
    put_number(d, 10, 0xFF000000UL, 4);     /* mask 255.0.0.0 */
    put_number(d, 14, 0x7F000001UL, 4);     /* gateway 127.0.0.1 */
    d[18] = 1;                          /* session timeout: 10 minutes */
    d[19] = 0;                          /* DHCP: off */
    d[20] = 0;                          /* host interface: wired */
    snprintf(name, sizeof(name), "USBPRT%-4d", n + 1);
    memcpy(d + 21, name, 10);           /* printer name, space padded */
    d[31] = 0;                          /* IPsec mode */
    d[32] = 0;                          /* IPsec type */
    d[33] = 64;                         /* IPv6 prefix length */
    d[34] = 0;                          /* IPv6: on */
    d[66] = 1;                          /* IPv6 address ::1 (gateway 35-50 stays ::) */

    d = log_page(p, 56, 5);
    put_number(d, 8, n == 0 ? 1234 : 5678, 4);  /* total prints */
    put_number(d, 16, n == 0 ? 56 : 210, 4);    /* free counter */
    put_number(d, 24, n == 0 ? 789 : 4321, 4);  /* head */
    put_number(d, 32, n == 0 ? 120 : 620, 4);   /* cleanings */
    put_number(d, 40, n == 0 ? 3 : 17, 4);      /* error cards */

    d = log_page(p, 58, 2);
    put_number(d, 8, 321, 4);           /* laminated cards */
    put_number(d, 16, 12, 4);           /* laminator cleanings */

    d = buffer(p, 96, 96);              /* current job, UTF-16LE; the second printer has none */
    for (i = 0; n == 0 && owner[i] != '\0'; i++)
        d[2 * i] = owner[i];
    for (i = 0; n == 0 && document[i] != '\0'; i++)
        d[32 + 2 * i] = document[i];

    d = buffer(p, 112, 6);              /* MAC address 02-00-00-00-00-01 + n */
    d[0] = 0x02;
    d[5] = n + 1;

    buffer(p, 160, 4);                  /* IPsec off */
}

/* Key of a blob as the file names it. */
static void blob_key(const struct blob *b, char *key, size_t size)
{
    if (b->kind == INQUIRY)
        snprintf(key, size, "%s", blob_names[INQUIRY]);
    else
        snprintf(key, size, "%s%d", blob_names[b->kind], b->id);
}

static int parse_blob_key(const char *key, int *kind, int *id)
{
    int k;
    size_t n;
    char *end;

    if (strcmp(key, blob_names[INQUIRY]) == 0) {
        *kind = INQUIRY;
        *id = 0;
        return 1;
    }
    for (k = MODE_PAGE; k <= BUFFER; k++) {
        n = strlen(blob_names[k]);
        if (strncmp(key, blob_names[k], n) == 0 && key[n] != '\0') {
            *id = (int)strtol(key + n, &end, 10);
            if (*end == '\0') {
                *kind = k;
                return 1;
            }
        }
    }
    return 0;
}

/* Reads hex byte pairs from text into b, replacing what it held. */
static void parse_blob(struct blob *b, const char *text)
{
    unsigned char *data = malloc(strlen(text) / 2 + 1);

    if (data == NULL)
        return;
    free(b->data);
    b->len = parse_hex(text, data, strlen(text) / 2 + 1);
    b->data = data;
}

static void write_state(void);

/*
 * Reads the state file into printers[]. Every section starts from its defaults, so a key left
 * out keeps its default; the file is written back when it was missing or lacked a key, and a
 * blob shorter than its default is padded with zeros.
 */
static void read_state(void)
{
    FILE *f;
    char *line = NULL, *key, *value, *eq;
    size_t cap = 0;
    int i, n = -1, kind, id, missing = 0, defaults_len;
    int seen[MAX_PRINTERS][NSCALARS + MAX_BLOBS];
    struct printer *p;
    struct blob *b;
    const struct scalar *s;
    unsigned k;

    for (i = 0; i < MAX_PRINTERS; i++) {
        free_printer(&printers[i]);
        default_printer(&printers[i], i);
    }
    memset(seen, 0, sizeof(seen));
    printer_count = 2;
    section_count = 0;

    if ((f = fopen(state_path(), "r")) == NULL) {
        section_count = printer_count;
        write_state();
        return;
    }
    missing = 1;                        /* until "printers" is seen */
    while (getline(&line, &cap, f) >= 0) {
        key = trim(line);
        if (*key == '#' || *key == '\0')
            continue;
        if (sscanf(key, "[printer %d]", &n) == 1) {
            if (n < 0 || n >= MAX_PRINTERS)
                n = -1;
            else if (n + 1 > section_count)
                section_count = n + 1;
            continue;
        }
        if ((eq = strchr(key, '=')) == NULL)
            continue;
        *eq = '\0';
        key = trim(key);
        value = trim(eq + 1);
        if (n < 0) {
            if (strcmp(key, "printers") == 0) {
                printer_count = atoi(value);
                if (printer_count < 0)
                    printer_count = 0;
                if (printer_count > MAX_PRINTERS)
                    printer_count = MAX_PRINTERS;
                missing = 0;
            }
            continue;
        }
        p = &printers[n];
        for (k = 0; k < NSCALARS; k++) {
            s = &scalars[k];
            if (strcmp(key, s->key) != 0)
                continue;
            if (s->type == INT)
                *(int *)((char *)p + s->off) = (int)strtol(value, NULL, 0);
            else if (s->type == LONG)
                *(long *)((char *)p + s->off) = strtol(value, NULL, 0);
            else
                snprintf((char *)p + s->off, s->size, "%s", value);
            seen[n][k] = 1;
        }
        if (parse_blob_key(key, &kind, &id) && (b = get_blob(p, kind, id)) != NULL) {
            defaults_len = b->len;
            parse_blob(b, value);
            grow_blob(b, defaults_len);
            seen[n][NSCALARS + (b - p->blobs)] = 1;
        }
    }
    free(line);
    fclose(f);

    if (section_count < printer_count)
        section_count = printer_count;
    for (i = 0; i < section_count; i++) {
        for (k = 0; k < NSCALARS; k++)
            missing |= !seen[i][k];
        for (k = 0; k < (unsigned)printers[i].nblobs; k++)
            missing |= !seen[i][NSCALARS + k];
    }
    if (missing)
        write_state();
}

/* Writes printers[] to the state file (through a temporary file, so a reader never sees half). */
static void write_state(void)
{
    char tmp[4200], key[32];
    FILE *f;
    int i, j;
    unsigned k;
    struct printer *p;
    const struct scalar *s;
    const struct blob *b;

    snprintf(tmp, sizeof(tmp), "%s.tmp", state_path());
    if ((f = fopen(tmp, "w")) == NULL)
        return;
    fprintf(f, "# Simulated USB printers of the PDR43CX.dll stand-in (stubs/PDR43CX.c explains every\n"
               "# key and byte). Edit freely: each library call reads this file again, and each\n"
               "# change the program makes writes it back (comments added here are not kept).\n"
               "# printer_status 3, 51-57, 61 or 63 = a card is in the printer: settings writes\n"
               "# wait until it changes. lami_status 255 = lami_result is a laminator error byte.\n"
               "# Byte strings are hex; mode_page_P bytes 0-5 are the header, fields from byte 6.\n"
               "printers = %d\n", printer_count);
    for (i = 0; i < section_count; i++) {
        p = &printers[i];
        /* The mode page always shows the lock state that SecurityLock keeps. */
        if ((b = find_blob(p, MODE_PAGE, 40)) != NULL && b->len > 59)
            b->data[59] = p->security_lock;
        fprintf(f, "\n[printer %d]\n", i);
        for (k = 0; k < NSCALARS; k++) {
            s = &scalars[k];
            if (s->type == INT)
                fprintf(f, "%s = %d\n", s->key, *(int *)((char *)p + s->off));
            else if (s->type == LONG)
                fprintf(f, "%s = %ld\n", s->key, *(long *)((char *)p + s->off));
            else
                fprintf(f, "%s = %s\n", s->key, (char *)p + s->off);
        }
        for (j = 0; j < p->nblobs; j++) {
            b = &p->blobs[j];
            blob_key(b, key, sizeof(key));
            fprintf(f, "%s =", key);
            for (k = 0; k < (unsigned)b->len; k++)
                fprintf(f, " %02X", b->data[k]);
            fputc('\n', f);
        }
    }
    if (fclose(f) == 0)
        rename(tmp, state_path());
    else
        remove(tmp);
}

/* The connected printer with these ids, after reading the state; NULL when there is none. */
static struct printer *find_printer(int slot, int scsi)
{
    int i;

    read_state();
    for (i = 0; i < printer_count; i++)
        if (printers[i].slot == slot && printers[i].scsi == scsi)
            return &printers[i];
    return NULL;
}

/* ------------------------------------------------------------------ library calls */

/* First connected printer; ERR_NO_PRINTER when there is none. */
int CXCMD_ScanPrinter(int *piSlot, int *piSCSI)
{
    read_state();
    if (printer_count == 0)
        return ERR_NO_PRINTER;
    *piSlot = printers[0].slot;
    *piSCSI = printers[0].scsi;
    return 0;
}

/* The printer after the one named by the slot and SCSI ids passed in; ERR_NO_PRINTER at the end. */
int CXCMD_ScanPrinterNext(int *piSlot, int *piSCSI)
{
    int i;

    read_state();
    for (i = 0; i + 1 < printer_count; i++)
        if (printers[i].slot == *piSlot && printers[i].scsi == *piSCSI) {
            *piSlot = printers[i + 1].slot;
            *piSCSI = printers[i + 1].scsi;
            return 0;
        }
    return ERR_NO_PRINTER;
}

int CXCMD_TestUnitReady(int iSlot, int iSCSI)
{
    struct printer *p = find_printer(iSlot, iSCSI);

    return p == NULL ? ERR_NO_PRINTER : p->test_unit_ready;
}

/*
 * Fills the four values and returns 1 (Common.GetPrinterStatus takes a nonzero result as "values
 * read"); with no such printer, 0 with the printer error ERR_NO_PRINTER.
 */
int CXCMD_GetPrinterStatus(int iSlot, int iSCSI, int *piPrinterError, int *piPrinterStatus,
                           int *piLamiError, int *piLamiStatus)
{
    struct printer *p = find_printer(iSlot, iSCSI);

    if (p == NULL) {
        *piPrinterError = ERR_NO_PRINTER;
        *piPrinterStatus = *piLamiError = *piLamiStatus = 0;
        return 0;
    }
    *piPrinterError = p->printer_result;
    *piPrinterStatus = p->printer_status;
    *piLamiError = p->lami_result;
    *piLamiStatus = p->lami_status;
    return 1;
}

/* Copies a stored blob to the caller's buffer, at most max bytes (the caller's 256). */
static int copy_blob(int iSlot, int iSCSI, int kind, int id, unsigned char *pcBuffer, int max)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    struct blob *b;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if ((b = find_blob(p, kind, id)) == NULL)
        return ERR_INVALID_FIELD;
    if (kind == MODE_PAGE && id == 40 && b->len > 59)
        b->data[59] = p->security_lock;
    memcpy(pcBuffer, b->data, b->len < max ? b->len : max);
    return 0;
}

int CXCMD_StandardInquiry(int iSlot, int iSCSI, unsigned char *pcBuffer)
{
    return copy_blob(iSlot, iSCSI, INQUIRY, 0, pcBuffer, 256);
}

int CXCMD_ModeSense(int iSlot, int iSCSI, int iPC, int iPage, unsigned char *pcBuffer)
{
    return copy_blob(iSlot, iSCSI, MODE_PAGE, iPage, pcBuffer, 256);
}

int CXCMD_LogSense(int iSlot, int iSCSI, int iPage, unsigned char *pcBuffer)
{
    return copy_blob(iSlot, iSCSI, LOG_PAGE, iPage, pcBuffer, 256);
}

/*
 * Stores the fields of a page the way ModeSense returns them (select_fields); pcBuffer holds the
 * page code at 0 and the count of bytes after byte 1 at 1.
 */
int CXCMD_ModeSelect(int iSlot, int iSCSI, int iSp, int iPage, unsigned char *pcBuffer)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    struct blob *b;
    const struct select_field *s;
    int sent = 2 + pcBuffer[1], stored = 0;
    unsigned k;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if ((b = find_blob(p, MODE_PAGE, iPage)) == NULL)
        return ERR_INVALID_FIELD;
    for (k = 0; k < NSELECT; k++) {
        s = &select_fields[k];
        if (s->page != iPage || s->select + s->len > sent || !grow_blob(b, s->sense + s->len))
            continue;
        memcpy(b->data + s->sense, pcBuffer + s->select, s->len);
        stored = 1;
    }
    if (!stored)
        return ERR_INVALID_FIELD;
    write_state();
    return 0;
}

/* Mode 0 resets the free counter (log page 56, parameter 2). */
int CXCMD_LogSelect(int iSlot, int iSCSI, int iMode)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    struct blob *b;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if (iMode != 0 || (b = find_blob(p, LOG_PAGE, 56)) == NULL || b->len < 20)
        return ERR_INVALID_FIELD;
    put_number(b->data, 16, 0, 4);
    write_state();
    return 0;
}

int CXCMD_ReadBuffer(int iSlot, int iSCSI, int iMode, int iBufferID, unsigned char *pcBuffer,
                     int iOffset, int iLength)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    struct blob *b;
    int n;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if (iOffset < 0 || iLength < 0)
        return ERR_PARAMETER;
    if ((b = find_blob(p, BUFFER, iBufferID)) == NULL)
        return ERR_INVALID_FIELD;
    n = b->len - iOffset;
    n = n < 0 ? 0 : n > iLength ? iLength : n;
    memcpy(pcBuffer, b->data + iOffset, n);
    memset(pcBuffer + n, 0, iLength - n);
    return 0;
}

int CXCMD_WriteBuffer(int iSlot, int iSCSI, int iMode, int iBufferID, unsigned char *pcBuffer,
                      int iOffset, int iLength)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    struct blob *b;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if (iOffset < 0 || iLength < 0)
        return ERR_PARAMETER;
    if ((b = get_blob(p, BUFFER, iBufferID)) != NULL && p->download_mode)
        b->len = 0;                     /* a download replaces what the page held */
    if (b == NULL || !grow_blob(b, iOffset + iLength))
        return ERR_INVALID_FIELD;
    memcpy(b->data + iOffset, pcBuffer, iLength);
    write_state();
    return 0;
}

/*
 * Records the diagnostic asked for: mode 1 is a test print of pattern iTestPattern, 0x10 puts
 * the printer in download mode for firmware or IPsec data, 0x16 restarts it.
 */
int CXCMD_SendDiagnostic(int iSlot, int iSCSI, int iTestMode, int iTestPattern, int iTestCount)
{
    struct printer *p = find_printer(iSlot, iSCSI);

    if (p == NULL)
        return ERR_NO_PRINTER;
    snprintf(p->last_diagnostic, sizeof(p->last_diagnostic), "0x%X 0x%X %d", iTestMode,
             (unsigned)iTestPattern, iTestCount);
    if (iTestMode == 1) {
        p->test_print = iTestPattern;
        p->test_prints += iTestCount;
    } else if (iTestMode == 0x10) {
        p->download_mode = 1;
    } else if (iTestMode == 0x16) {
        p->download_mode = 0;
        p->restarts++;
    }
    write_state();
    return 0;
}

/* Reads the whole file and records its name and size. */
int CXCMD_UpdateFirmware(int iSlot, int iSCSI, const char *pwFilename, int iDataID)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    char chunk[65536];
    long size = 0;
    size_t n;
    FILE *f;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if (pwFilename == NULL || (f = fopen(pwFilename, "rb")) == NULL)
        return ERR_FILE_READ;
    while ((n = fread(chunk, 1, sizeof(chunk), f)) > 0)
        size += n;
    if (ferror(f)) {
        fclose(f);
        return ERR_FILE_READ;
    }
    fclose(f);
    snprintf(p->firmware_file, sizeof(p->firmware_file), "%s", pwFilename);
    p->firmware_size = size;
    p->firmware_data_id = iDataID;
    p->firmware_updates++;
    write_state();
    return 0;
}

int CXCMD_RezeroUnit(int iSlot, int iSCSI, int iAction)
{
    struct printer *p = find_printer(iSlot, iSCSI);

    if (p == NULL)
        return ERR_NO_PRINTER;
    p->rezero_action = iAction;
    p->rezeros++;
    write_state();
    return 0;
}

/* The lock as security_lock (printer_state.h) keeps it; the key is iLen bytes of pcPassword. */
int CXCMD_SecurityLock(int iSlot, int iSCSI, int iCmd, unsigned char *pcPassword, int iLen)
{
    struct printer *p = find_printer(iSlot, iSCSI);
    char given[sizeof(p->security_password)];
    int rc;

    if (p == NULL)
        return ERR_NO_PRINTER;
    if (iLen < 0 || iLen >= (int)sizeof(given))
        return ERR_PARAMETER;
    memcpy(given, pcPassword, iLen);
    given[iLen] = '\0';

    if (iCmd == LOCK_SET_PASSWORD && given[0] == '\0')
        return ERR_PARAMETER;
    if ((rc = security_lock(iCmd, given, p->security_password, sizeof(p->security_password),
                            &p->security_lock)) != 0)
        return rc;
    write_state();
    return 0;
}
