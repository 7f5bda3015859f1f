/*
 * Stand-in for PDR44CX.dll, the card printer's network library (the P_, U_ and Px_ Declares of
 * CXCMD.vb). It simulates network printers kept in a plain text state file beside this library,
 * PDR44CX.state.txt (the folder is found with dladdr). No traffic leaves the process: a printer
 * "answers" when the state file has an answering printer at the address asked for. The file is
 * written with defaults on first use and whenever a key or item is missing; every request reads
 * it again, so a hand edit shows at the next poll, and every change is written back (comments
 * added by hand are not kept; the item comments are rewritten from the table in this file).
 *
 * State file: "key = value" lines, '#' starts a comment; one [printer n] section per printer,
 * taken in file order (n is rewritten as 0, 1, ...; a file with no section has no printers).
 * A key left out keeps its default, except that a section naming only one of ipv4 and ipv6 has
 * no address of the other family. Keys of a section:
 *     ipv4 = 127.0.0.2        the printer's IPv4 address (empty: none)
 *     ipv6 = ::1              its IPv6 address (empty: none). Only loopback addresses are
 *                             simulated (127.x.x.x, ::1); any other address is unreachable
 *                             (-2 with Winsock error 10051)
 *     answers = 1             0: the printer never replies: requests time out (-5), which
 *                             Common.GetPrinterStatus counts until it drops the printer
 *     listed = 1              0: the network search does not list it, but P_Connect to its
 *                             address reaches it (a printer added by address, "Add Printer")
 *     name = NETPRN1          printer name (up to 10 bytes): the search list and setting 1
 *     model = CARD PRINTER    model name in the search list (up to 16 bytes)
 *     security_lock = 0       0 unlocked, 1 locked (setting 31); changed by Px_SecurityLock
 *     security_password =     the key set by Px_SecurityLock, empty while none is set
 *     job = owner | document  one line per queued job (P_QueryQueueStatus), UTF-8 text
 *     status N = hex bytes    status item N (P_FlushStatusReq)
 *     setting N = hex bytes   setting item N (P_FlushSettingReq; P_FlushSettingValue writes)
 *     property N = hex bytes  property item N (P_FlushPropertyReq)
 * Item data is the bytes the printer returns, numbers high byte first; the comment after '#'
 * says what the item is. Setting 1 is the name key and setting 31 the security_lock key; a write
 * to setting 50 or 54 (Common.PutNetworkCounter) goes to the free counter (status 30) and the
 * error card counter (status 35) that Common.GetNetworkCounter reads back. Any other setting
 * written is stored as its own line (setting 10: the clock sent by PutSyncTime); a write that
 * holds setting 31 is refused, as only Px_SecurityLock changes the lock.
 * Defaults on first use: NETPRN1 at 127.0.0.2 and ::1 (so the IPv6 search finds it too) with a
 * laminator and two queued jobs, and NETPRN2 at 127.0.0.3 without; both answer and are listed.
 *
 * Calls: P_Connect gives a handle (an index, never a pointer) for one address, as a UDP socket
 * would, whether or not anything answers there; U_Set1stPrinterInfo/U_SetNextPrinterInfo and
 * U_Set1stSettingValue/U_SetNextSettingValue build a request in the caller's buffer; the P_Flush
 * calls send it with a sequence number, and P_CheckReply returns the printer's reply with that
 * number: entries of item id, length (data code and data), data code (the number of data bytes)
 * and data, as Common.vb parses them. A printer's own refusal comes back as -1 with the sense
 * code in piErrorCode (0x052400: an item it does not have), which CXError turns into its message;
 * when nothing answers, P_CheckReply waits out its iTimer and returns -5.
 * P_RefreshPrinterList lists the answering, listed printers of the family asked for (bIPv6) in
 * define.vb's typPRINTERLIST layout.
 */
#define _GNU_SOURCE
#include <arpa/inet.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

/* Results, as CXError's table names them. */
#define NET_OK          0
#define NET_ERROR       (-1)            /* printer's refusal: sense code in piErrorCode */
#define NET_WINSOCK     (-2)            /* Winsock error in piErrorCode */
#define NET_TIMEOUT     (-5)            /* no reply in time */
#define WSAENOTSOCK     10038           /* not a handle of this library */
#define WSAEMFILE       10024           /* no handle free */
#define WSAENETUNREACH  10051           /* address outside what the stand-in simulates */
#define SENSE_BAD_FIELD 0x052400        /* item the printer does not have or will not write */

#define MAX_PASSWORD_BYTES   8              /* gcSecurityPwd(MAX_PASSWORD) holds 8 bytes */

/* P_CheckReply data types. */
enum reply_type { REPLY_STATUS = 1, REPLY_SETTING, REPLY_PROPERTY, REPLY_SET_VALUE, REPLY_QUEUE };

#define STATE_NAME   "PDR44CX.state.txt"
#include "printer_state.h"
#define MAX_PRINTERS 16
#define MAX_ITEMS    160
#define MAX_DATA     254                /* the length byte counts the data code too */
#define MAX_JOBS     8
#define REQ_SIZE     512                /* Common.vb's cPrinterInfo(512) */
#define REPLY_SIZE   512                /* cReplyBuf(512) */
#define QUEUE_SIZE   544                /* GetNetworkInfomation0 reads the queue into pcInfo(543) */
#define QUEUE_JOBS   5                  /* 4 + 108 * 5 = 544 */
#define MAX_HANDLES  64
#define MAX_LISTS    8
#define LIST_SLOTS   10

enum kind { STATUS, SETTING, PROPERTY };
static const char *const kind_names[] = { "status", "setting", "property" };

/* define.vb typNETINFO and typPRINTERLIST (Declare Ansi, sequential, no padding). */
struct netinfo {
    unsigned char protocol_ver[2];
    unsigned char reserve[12];
    unsigned char printer_name[10];
    unsigned char ip_addr[16];
    unsigned char model_name[16];
    unsigned char ipv6_addr1[16];
    unsigned char ipv6_addr2[16];
    unsigned char ipv6_addr3[16];
};
struct printer_list {
    int space_count;
    int info_count;
    struct netinfo info[LIST_SLOTS];
};
_Static_assert(sizeof(struct netinfo) == 104, "typNETINFO is 104 bytes");
_Static_assert(sizeof(struct printer_list) == 1048, "typPRINTERLIST is 1048 bytes");

struct item {
    unsigned char kind, id, len;
    unsigned char data[MAX_DATA];
};

struct printer {
    int has4, has6;
    unsigned char ipv4[4], ipv6[16];
    int answers, listed, security_lock;
    char name[64], model[64], security_password[64];
    int njobs;
    char jobs[MAX_JOBS][160];
    int nitems;
    struct item items[MAX_ITEMS];
};

/* The state as read by the current call. */
static int printer_count;
static struct printer printers[MAX_PRINTERS];

/* Open handles: the address each one talks to and the reply waiting on it. */
static struct handle {
    int used, ipv6;
    unsigned char addr[16];
    int pending;                        /* 1: a request was sent and not yet checked */
    int answered, seq, type, error, len;
    unsigned char reply[QUEUE_SIZE];    /* the queue reply is the longest */
} handles[MAX_HANDLES];

static struct list {
    int used;
    struct printer_list data;
} lists[MAX_LISTS];

/* ------------------------------------------------------------------ items and their meaning */

static const struct item_info {
    int kind, id, text;                 /* text: shown as text in the comment */
    const char *what;
} item_infos[] = {
    { STATUS, 1, 0, "printer status: 00 ready, 01 initialising, 3D printing, 3E power save ...;"
                    " FF + 3 bytes: error (FF 02 D0 00 out of cards)" },
    { STATUS, 10, 0, "cards: 00 present, 02 out" },
    { STATUS, 11, 0, "ink ribbon level 0-50" },
    { STATUS, 12, 0, "film level 0-10" },
    { STATUS, 13, 0, "ink ribbon: 00 YMCK, 02 YMCK-PO, 03 K, 04 YMCKK, 05 YMCK-UV, 06 K-UV-K" },
    { STATUS, 14, 0, "ink panels left" },
    { STATUS, 15, 1, "ink lot number" },
    { STATUS, 30, 0, "free counter (setting 50 writes it)" },
    { STATUS, 31, 0, "total prints" },
    { STATUS, 32, 0, "head counter" },
    { STATUS, 33, 0, "cleaning counter" },
    { STATUS, 35, 0, "error cards (setting 54 writes it)" },
    { STATUS, 62, 0, "laminator status: 00 ready, 01 power save, 12 laminating ...;"
                     " FF + 1 byte: laminator error" },
    { STATUS, 63, 0, "laminator cleaning counter" },
    { STATUS, 120, 0, "film tag: 00 standard 1000" },
    { STATUS, 121, 0, "film level 0-50 (firmware id 1)" },
    { STATUS, 122, 0, "film panels left" },
    { STATUS, 123, 1, "film lot number" },
    { SETTING, 2, 0, "host interface: 00 wired, 01 Wi-Fi" },
    { SETTING, 3, 0, "IPv4 address" },
    { SETTING, 4, 0, "subnet mask" },
    { SETTING, 5, 0, "default gateway" },
    { SETTING, 6, 0, "DHCP: 00 off, 01 on" },
    { SETTING, 7, 0, "session timeout: 00 none, 01-04 10/20/30/60 minutes" },
    { SETTING, 8, 0, "IPsec mode: 00 off, 01 on" },
    { SETTING, 9, 0, "IPsec type: 00 none, 01 authentication, 02 encryption" },
    { SETTING, 10, 0, "clock sent by time sync: year-1900, month-1, day-1, h, m, s, 0, 0" },
    { SETTING, 11, 0, "IPv6 prefix length" },
    { SETTING, 12, 0, "IPv6: 00 on, 01 off" },
    { SETTING, 13, 0, "IPv6 gateway" },
    { SETTING, 14, 0, "IPv6 addresses, 16 bytes each, up to 3" },
    { SETTING, 20, 0, "card thickness: 00 standard, 02 thin" },
    { SETTING, 22, 0, "buzzer: 00 on, 01 off" },
    { SETTING, 24, 0, "power save: 00-07 5/10/15/20/25/30/45/60 minutes, 08 off" },
    { SETTING, 27, 0, "LCD backlight 0-7 (shown as -3..4)" },
    { SETTING, 29, 0, "asked for by tab 1, not shown" },
    { SETTING, 30, 0, "LCD counter: 00 total, 01 head, 02 free, 03 cleaning, 04 error" },
    { SETTING, 40, 0, "media guard retries 0-3" },
    { SETTING, 41, 0, "JIS mode: 00 Lo-Co, 01 Hi-Co" },
    { SETTING, 42, 0, "ISO mode: 00 Lo-Co, 01 Hi-Co" },
    { SETTING, 51, 0, "film: 00 standard 1000, 02 standard 750" },
    { SETTING, 70, 0, "K black level 0-6 (03 normal)" },
    { SETTING, 71, 0, "K black mode 0/1" },
    { SETTING, 72, 0, "YMC level 0-6 (03 normal)" },
    { SETTING, 74, 0, "special panel A0 level 0-6" },
    { SETTING, 75, 0, "special panel A1 level 0-6" },
    { SETTING, 76, 0, "retransfer temperature 0-4" },
    { SETTING, 77, 0, "retransfer speed front 0-5" },
    { SETTING, 78, 0, "retransfer speed back 0-5" },
    { SETTING, 79, 0, "card fix temperature 0-5 (06 and up: off)" },
    { SETTING, 80, 0, "card fix speed 0-4" },
    { SETTING, 85, 0, "media guard print 0/1" },
    { SETTING, 86, 0, "standby mode 0/1" },
    { SETTING, 92, 0, "heat roller temperature control 0/1" },
    { SETTING, 93, 0, "UV retransfer speed front 0-5 (FF not offered)" },
    { SETTING, 94, 0, "UV retransfer speed back 0-5 (FF not offered)" },
    { SETTING, 95, 0, "back cooling: 00 off, 01 on, FF not offered" },
    { SETTING, 103, 0, "card material 0-2" },
    { SETTING, 106, 0, "eject speed: 08 + -1..1" },
    { SETTING, 107, 0, "print quality 0/1" },
    { SETTING, 133, 0, "overcoat front 0-9, 0A off, FF not offered" },
    { SETTING, 137, 0, "overcoat back 0-9, 0A off, FF not offered" },
    { SETTING, 175, 0, "LCD font: 00 system, 01 external" },
    { SETTING, 198, 0, "cleaning picture after this many hundred cleanings (00 never)" },
    { SETTING, 199, 0, "antenna offset: 50 - -2..2" },
    { SETTING, 200, 0, "laminate mode: 00 laminate, 01 pass through" },
    { SETTING, 201, 0, "top film stop position: 07 + -7..7" },
    { SETTING, 202, 0, "top heat roller temperature: 90 + 5 * n degrees" },
    { SETTING, 203, 0, "laminating speed: 3.0 + 0.5 * n mm/s" },
    { SETTING, 204, 0, "top film type: 00 patch, 01 overlay" },
    { SETTING, 205, 0, "cooling time 0-6" },
    { SETTING, 206, 0, "bottom film stop position: 07 + -7..7" },
    { SETTING, 207, 0, "bottom heat roller temperature: 90 + 5 * n degrees" },
    { SETTING, 208, 0, "film cassettes: 00 none, 01 top, 02 bottom, 03 both" },
    { SETTING, 209, 0, "bottom film type: 00 patch, 01 overlay" },
    { SETTING, 210, 0, "heat roller control 0/1" },
    { PROPERTY, 3, 0, "MAC address" },
    { PROPERTY, 30, 1, "printer firmware version" },
    { PROPERTY, 31, 1, "configuration version" },
    { PROPERTY, 32, 1, "table version" },
    { PROPERTY, 35, 1, "laminator firmware version" },
    { PROPERTY, 50, 0, "magnetic encoder: 00 none, 01 ISO, 02 JIS" },
    { PROPERTY, 51, 0, "laminator: 00 none, 01/02 fitted" },
    { PROPERTY, 54, 0, "contactless IC writer 0/1" },
    { PROPERTY, 55, 0, "contact IC encoder: 00 none, 01 ISO, 02 JIS" },
    { PROPERTY, 56, 0, "contactless antenna 0/1" },
    { PROPERTY, 57, 0, "card turn-over 0/1" },
    { PROPERTY, 58, 0, "back heater (card fix) 0/1" },
    { PROPERTY, 59, 0, "security lock function 0/1" },
    { PROPERTY, 60, 0, "firmware id 1: 01 film code and level from the film tag" },
};
#define NINFOS (sizeof(item_infos) / sizeof(item_infos[0]))

static const struct item_info *item_info(int kind, int id)
{
    unsigned i;

    for (i = 0; i < NINFOS; i++)
        if (item_infos[i].kind == kind && item_infos[i].id == id)
            return &item_infos[i];
    return NULL;
}

static struct item *find_item(struct printer *p, int kind, int id)
{
    int i;

    for (i = 0; i < p->nitems; i++)
        if (p->items[i].kind == kind && p->items[i].id == id)
            return &p->items[i];
    return NULL;
}

/* Stores len bytes as item kind/id, replacing its data. Returns NULL when the table is full. */
static struct item *set_item(struct printer *p, int kind, int id, const void *data, int len)
{
    struct item *it = find_item(p, kind, id);

    if (it == NULL) {
        if (p->nitems >= MAX_ITEMS)
            return NULL;
        it = &p->items[p->nitems++];
        it->kind = kind;
        it->id = id;
    }
    if (len > MAX_DATA)
        len = MAX_DATA;
    it->len = len;
    memcpy(it->data, data, len);
    return it;
}

static void set_byte(struct printer *p, int kind, int id, int value)
{
    unsigned char b = value;

    set_item(p, kind, id, &b, 1);
}

/* A number of n bytes, high byte first. */
static void set_number(struct printer *p, int kind, int id, unsigned long value, int n)
{
    unsigned char d[8];
    int i;

    for (i = n - 1; i >= 0; i--, value >>= 8)
        d[i] = value & 0xFF;
    set_item(p, kind, id, d, n);
}

/* Text in a field of n bytes, zero padded, as the printer sends fixed fields. */
static void set_text(struct printer *p, int kind, int id, const char *s, int n)
{
    unsigned char d[MAX_DATA];

    memset(d, 0, n);
    memcpy(d, s, strlen(s) < (size_t)n ? strlen(s) : (size_t)n);
    set_item(p, kind, id, d, n);
}

/* ------------------------------------------------------------------ defaults */

/* Printer n's keys as they are before anyone changed them. */
static void default_keys(struct printer *p, int n)
{
    memset(p, 0, sizeof(*p));
    p->has4 = 1;
    p->ipv4[0] = 127;
    p->ipv4[3] = 2 + n;                 /* 127.0.0.2, 127.0.0.3, ... */
    if (n == 0) {                       /* the first printer also answers on ::1 */
        p->has6 = 1;
        p->ipv6[15] = 1;
    }
    p->answers = 1;
    p->listed = 1;
    snprintf(p->name, sizeof(p->name), "NETPRN%d", n + 1);
    snprintf(p->model, sizeof(p->model), "CARD PRINTER");
    if (n == 0) {
        snprintf(p->jobs[0], sizeof(p->jobs[0]), "operator | Member card 0012");
        snprintf(p->jobs[1], sizeof(p->jobs[1]), "reception | Visitor pass 0345");
        p->njobs = 2;
    }
}

/* Printer n's items as they are before anyone changed them; the first printer has a laminator. */
static void default_items(struct printer *p, int n)
{
    unsigned char d[48];
    int lami = n == 0;

    /* status */
    set_byte(p, STATUS, 1, 0x00);               /* ready */
    set_byte(p, STATUS, 10, 0x00);              /* cards present */
    set_byte(p, STATUS, 11, lami ? 35 : 10);    /* ink 70% / 20% */
    set_byte(p, STATUS, 12, 8);                 /* film 80% */
    set_byte(p, STATUS, 13, lami ? 0 : 2);      /* YMCK / YMCK-PO */
    set_number(p, STATUS, 14, lami ? 500 : 250, 2);
    set_text(p, STATUS, 15, lami ? "M00123" : "M00456", 6);
    set_number(p, STATUS, 30, lami ? 56 : 210, 4);
    set_number(p, STATUS, 31, lami ? 1234 : 5678, 4);
    set_number(p, STATUS, 32, lami ? 789 : 4321, 4);
    set_number(p, STATUS, 33, lami ? 120 : 620, 4);
    set_number(p, STATUS, 35, lami ? 3 : 17, 4);
    set_byte(p, STATUS, 62, 0x00);              /* laminator ready */
    set_number(p, STATUS, 63, lami ? 12 : 0, 4);
    set_byte(p, STATUS, 120, 0);                /* film tag: standard 1000 */
    set_byte(p, STATUS, 121, 40);               /* film 80% (firmware id 1) */
    set_number(p, STATUS, 122, 800, 2);
    set_text(p, STATUS, 123, "F00789", 6);

    /* network settings */
    set_byte(p, SETTING, 2, 0);                 /* wired */
    set_item(p, SETTING, 3, p->ipv4, 4);        /* the address it answers on */
    set_number(p, SETTING, 4, 0xFF000000UL, 4); /* 255.0.0.0 */
    set_number(p, SETTING, 5, 0x7F000001UL, 4); /* 127.0.0.1 */
    set_byte(p, SETTING, 6, 0);                 /* DHCP off */
    set_byte(p, SETTING, 7, 1);                 /* 10 minutes */
    set_byte(p, SETTING, 8, 0);                 /* IPsec off */
    set_byte(p, SETTING, 9, 0);
    set_byte(p, SETTING, 11, p->has6 ? 128 : 64);
    set_byte(p, SETTING, 12, p->has6 ? 0 : 1);  /* IPv6 on where it has an address */
    memset(d, 0, sizeof(d));
    set_item(p, SETTING, 13, d, 16);            /* gateway :: */
    memcpy(d, p->ipv6, 16);
    set_item(p, SETTING, 14, d, 16);            /* one address (:: when none) */

    /* print settings */
    set_byte(p, SETTING, 20, 0);                /* standard cards */
    set_byte(p, SETTING, 22, 0);                /* buzzer on */
    set_byte(p, SETTING, 24, 1);                /* power save 10 minutes */
    set_byte(p, SETTING, 27, 3);                /* backlight 0 */
    set_byte(p, SETTING, 29, 0);
    set_byte(p, SETTING, 30, 0);                /* LCD shows the total */
    set_byte(p, SETTING, 40, 1);
    set_byte(p, SETTING, 41, 0);
    set_byte(p, SETTING, 42, 0);
    set_byte(p, SETTING, 51, 0);                /* standard 1000 */
    set_byte(p, SETTING, 70, 3);
    set_byte(p, SETTING, 71, 0);
    set_byte(p, SETTING, 72, 3);
    set_byte(p, SETTING, 74, 3);
    set_byte(p, SETTING, 75, 3);
    set_byte(p, SETTING, 76, 2);
    set_byte(p, SETTING, 77, 2);
    set_byte(p, SETTING, 78, 3);
    set_byte(p, SETTING, 79, 3);
    set_byte(p, SETTING, 80, 2);
    set_byte(p, SETTING, 85, 0);
    set_byte(p, SETTING, 86, 0);
    set_byte(p, SETTING, 92, 1);
    set_byte(p, SETTING, 93, 2);
    set_byte(p, SETTING, 94, 2);
    set_byte(p, SETTING, 95, 1);                /* back cooling on */
    set_byte(p, SETTING, 103, 0);
    set_byte(p, SETTING, 106, 8);               /* eject speed 0 */
    set_byte(p, SETTING, 107, 0);
    set_byte(p, SETTING, 133, 2);
    set_byte(p, SETTING, 137, 10);              /* back overcoat off */
    set_byte(p, SETTING, 175, 0);
    set_byte(p, SETTING, 198, 5);               /* cleaning picture from 500 cleanings */
    set_byte(p, SETTING, 199, 50);              /* antenna offset 0 */

    /* laminator settings */
    set_byte(p, SETTING, 200, 0);               /* laminate */
    set_byte(p, SETTING, 201, 7);
    set_byte(p, SETTING, 202, 12);              /* 150 degrees */
    set_byte(p, SETTING, 203, 4);               /* 5.0 mm/s */
    set_byte(p, SETTING, 204, 0);
    set_byte(p, SETTING, 205, 3);
    set_byte(p, SETTING, 206, 7);
    set_byte(p, SETTING, 207, 12);
    set_byte(p, SETTING, 208, lami ? 3 : 0);    /* both cassettes */
    set_byte(p, SETTING, 209, 0);
    set_byte(p, SETTING, 210, 1);

    /* properties */
    memset(d, 0, sizeof(d));
    d[0] = 0x02;                                /* locally administered 02-00-00-00-01-0n */
    d[4] = 0x01;
    d[5] = n + 1;
    set_item(p, PROPERTY, 3, d, 6);
    set_text(p, PROPERTY, 30, "1.10", 8);
    set_text(p, PROPERTY, 31, "1.00", 8);
    set_text(p, PROPERTY, 32, "1.00", 8);
    set_text(p, PROPERTY, 35, lami ? "1.02" : "", 8);
    set_byte(p, PROPERTY, 50, 1);               /* ISO magnetic encoder */
    set_byte(p, PROPERTY, 51, lami);
    set_byte(p, PROPERTY, 54, 0);
    set_byte(p, PROPERTY, 55, 0);
    set_byte(p, PROPERTY, 56, 1);
    set_byte(p, PROPERTY, 57, 1);
    set_byte(p, PROPERTY, 58, 1);
    set_byte(p, PROPERTY, 59, 1);               /* security lock offered */
    set_byte(p, PROPERTY, 60, 1);
}

/* ------------------------------------------------------------------ state file */

static void write_state(int count)
{
    char tmp[4200], addr[INET6_ADDRSTRLEN];
    const struct item_info *info;
    struct printer *p;
    struct item *it;
    FILE *f;
    int i, j, k, kind;

    snprintf(tmp, sizeof(tmp), "%s.tmp", state_path());
    if ((f = fopen(tmp, "w")) == NULL)
        return;
    fprintf(f, "# Network printers simulated by the stand-in for PDR44CX.dll (stubs/PDR44CX.c,\n"
               "# whose top comment describes every key). One [printer n] section per printer;\n"
               "# items are hex bytes, numbers high byte first. The file is read at every\n"
               "# request and rewritten after every change; comments are rewritten too.\n");
    for (i = 0; i < count; i++) {
        p = &printers[i];
        fprintf(f, "\n[printer %d]\n", i);
        fprintf(f, "ipv4 = %s\n", p->has4 ? inet_ntop(AF_INET, p->ipv4, addr, sizeof(addr)) : "");
        fprintf(f, "ipv6 = %s\n", p->has6 ? inet_ntop(AF_INET6, p->ipv6, addr, sizeof(addr)) : "");
        fprintf(f, "answers = %d\n", p->answers);
        fprintf(f, "listed = %d\n", p->listed);
        fprintf(f, "name = %s\n", p->name);
        fprintf(f, "model = %s\n", p->model);
        fprintf(f, "security_lock = %d\n", p->security_lock);
        fprintf(f, "security_password = %s\n", p->security_password);
        for (j = 0; j < p->njobs; j++)
            fprintf(f, "job = %s\n", p->jobs[j]);
        for (kind = STATUS; kind <= PROPERTY; kind++)
            for (j = 0; j < 256; j++) {
                if ((it = find_item(p, kind, j)) == NULL)
                    continue;
                fprintf(f, "%s %d =", kind_names[kind], it->id);
                for (k = 0; k < it->len; k++)
                    fprintf(f, " %02X", it->data[k]);
                if ((info = item_info(kind, it->id)) != NULL) {
                    fprintf(f, "    # %s", info->what);
                    if (info->text) {
                        fputs(" \"", f);
                        for (k = 0; k < it->len && it->data[k] != 0; k++)
                            fputc(it->data[k] >= 0x20 && it->data[k] < 0x7F ? it->data[k] : '?',
                                  f);
                        fputc('"', f);
                    }
                }
                fputc('\n', f);
            }
    }
    fclose(f);
    rename(tmp, state_path());
}

/* Which keys a section had, so that missing ones are filled in and written back. */
enum { SEEN_IPV4 = 1, SEEN_IPV6 = 2, SEEN_ANSWERS = 4, SEEN_LISTED = 8, SEEN_NAME = 16,
       SEEN_MODEL = 32, SEEN_LOCK = 64, SEEN_PASSWORD = 128, SEEN_ALL = 255 };

/*
 * Reads the state file into printers[], one printer per section in file order. A missing file
 * gets the default printers; in a section a missing key keeps that printer's default (a section
 * that names only one of ipv4 and ipv6 has no address of the other family), a missing item gets
 * its default, and the file is then written back.
 */
static void read_state(void)
{
    static unsigned char seen_item[MAX_PRINTERS][3][256];
    static struct printer defaults;
    int seen[MAX_PRINTERS], has_jobs[MAX_PRINTERS];
    struct printer *p = NULL;
    struct item *it;
    char *line = NULL, *key, *value, *eq, *hash, word[16];
    unsigned char data[MAX_DATA];
    size_t cap = 0;
    int i, k, n, id, len, missing = 0;
    FILE *f;

    printer_count = 0;
    if ((f = fopen(state_path(), "r")) == NULL) {
        for (i = 0; i < 2; i++) {
            default_keys(&printers[i], i);
            default_items(&printers[i], i);
        }
        printer_count = 2;
        write_state(printer_count);
        return;
    }
    memset(seen, 0, sizeof(seen));
    memset(has_jobs, 0, sizeof(has_jobs));
    memset(seen_item, 0, sizeof(seen_item));
    while (getline(&line, &cap, f) >= 0) {
        key = trim(line);
        if (*key == '#' || *key == '\0')
            continue;
        if (strncmp(key, "[printer", 8) == 0) {
            p = NULL;
            if (printer_count < MAX_PRINTERS) {
                p = &printers[printer_count];
                default_keys(p, printer_count++);
            }
            continue;
        }
        if (p == NULL || (eq = strchr(key, '=')) == NULL)
            continue;
        *eq = '\0';
        key = trim(key);
        value = trim(eq + 1);
        n = p - printers;
        if (strcmp(key, "ipv4") == 0) {
            p->has4 = inet_pton(AF_INET, value, p->ipv4) == 1;
            seen[n] |= SEEN_IPV4;
        } else if (strcmp(key, "ipv6") == 0) {
            p->has6 = inet_pton(AF_INET6, value, p->ipv6) == 1;
            seen[n] |= SEEN_IPV6;
        } else if (strcmp(key, "answers") == 0) {
            p->answers = atoi(value) != 0;
            seen[n] |= SEEN_ANSWERS;
        } else if (strcmp(key, "listed") == 0) {
            p->listed = atoi(value) != 0;
            seen[n] |= SEEN_LISTED;
        } else if (strcmp(key, "name") == 0) {
            snprintf(p->name, sizeof(p->name), "%s", value);
            seen[n] |= SEEN_NAME;
        } else if (strcmp(key, "model") == 0) {
            snprintf(p->model, sizeof(p->model), "%s", value);
            seen[n] |= SEEN_MODEL;
        } else if (strcmp(key, "security_lock") == 0) {
            p->security_lock = atoi(value) != 0;
            seen[n] |= SEEN_LOCK;
        } else if (strcmp(key, "security_password") == 0) {
            snprintf(p->security_password, sizeof(p->security_password), "%s", value);
            seen[n] |= SEEN_PASSWORD;
        } else if (strcmp(key, "job") == 0) {
            if (!has_jobs[n])
                p->njobs = 0;           /* the file's jobs replace the default ones */
            has_jobs[n] = 1;
            if (p->njobs < MAX_JOBS && *value != '\0')
                snprintf(p->jobs[p->njobs++], sizeof(p->jobs[0]), "%s", value);
        } else if (sscanf(key, "%15s %d", word, &id) == 2 && id >= 0 && id <= 255) {
            for (k = STATUS; k <= PROPERTY; k++)
                if (strcmp(word, kind_names[k]) == 0)
                    break;
            if (k > PROPERTY)
                continue;
            if ((hash = strchr(value, '#')) != NULL)
                *hash = '\0';
            len = parse_hex(value, data, MAX_DATA);
            if (set_item(p, k, id, data, len) != NULL)
                seen_item[n][k][id] = 1;
        }
    }
    free(line);
    fclose(f);

    for (n = 0; n < printer_count; n++) {
        p = &printers[n];
        if ((seen[n] & (SEEN_IPV4 | SEEN_IPV6)) == SEEN_IPV4)
            p->has6 = 0;
        if ((seen[n] & (SEEN_IPV4 | SEEN_IPV6)) == SEEN_IPV6)
            p->has4 = 0;
        if (seen[n] != SEEN_ALL)
            missing = 1;
        /* Items the file lacked get their defaults, built from this printer's addresses. */
        defaults = *p;
        defaults.nitems = 0;
        default_items(&defaults, n);
        for (i = 0; i < defaults.nitems; i++) {
            it = &defaults.items[i];
            if (!seen_item[n][it->kind][it->id]) {
                set_item(p, it->kind, it->id, it->data, it->len);
                missing = 1;
            }
        }
    }
    if (missing)
        write_state(printer_count);
}

/* ------------------------------------------------------------------ addresses */

static int is_loopback(int ipv6, const unsigned char *addr)
{
    static const unsigned char v6_loopback[16] = { [15] = 1 };

    return ipv6 ? memcmp(addr, v6_loopback, 16) == 0 : addr[0] == 127;
}

/* The printer at that address in the state just read, or NULL. */
static struct printer *printer_at(int ipv6, const unsigned char *addr)
{
    int i;

    for (i = 0; i < printer_count; i++) {
        struct printer *p = &printers[i];

        if (ipv6 ? p->has6 && memcmp(p->ipv6, addr, 16) == 0
                 : p->has4 && memcmp(p->ipv4, addr, 4) == 0)
            return p;
    }
    return NULL;
}

static struct handle *handle_of(int h)
{
    return h >= 1 && h <= MAX_HANDLES && handles[h - 1].used ? &handles[h - 1] : NULL;
}

/*
 * Reads the state and finds the answering printer behind handle h. Returns 0 with *pp set (NULL
 * when nothing answers there), or a negative result with *piErrorCode set.
 */
static int reach(int h, int *piErrorCode, struct handle **ph, struct printer **pp)
{
    struct handle *c = handle_of(h);

    *pp = NULL;
    *ph = c;
    if (c == NULL) {
        *piErrorCode = WSAENOTSOCK;
        return NET_WINSOCK;
    }
    if (!is_loopback(c->ipv6, c->addr)) {
        *piErrorCode = WSAENETUNREACH;
        return NET_WINSOCK;
    }
    *piErrorCode = 0;
    read_state();
    *pp = printer_at(c->ipv6, c->addr);
    if (*pp != NULL && !(*pp)->answers)
        *pp = NULL;
    return NET_OK;
}

/* ------------------------------------------------------------------ requests */

/*
 * The request in the caller's buffer: byte 0 its type ('I' item ids, 'V' setting values),
 * bytes 1-2 the bytes used after the 3-byte header (low byte first), then per item its id and,
 * for values, the length and the data.
 */
static int request_used(const unsigned char *buf)
{
    return buf[1] | buf[2] << 8;
}

static int request_add(unsigned char *buf, int type, int first, const unsigned char *entry,
                       int len)
{
    int used;

    if (buf == NULL)
        return NET_ERROR;
    if (first || buf[0] != type) {
        buf[0] = type;
        buf[1] = buf[2] = 0;
    }
    used = request_used(buf);
    if (3 + used + len > REQ_SIZE)
        return NET_ERROR;
    memcpy(buf + 3 + used, entry, len);
    used += len;
    buf[1] = used & 0xFF;
    buf[2] = used >> 8;
    return NET_OK;
}

static int add_info(int iInfoID, unsigned char *buf, int first)
{
    unsigned char id = iInfoID;

    if (iInfoID < 0 || iInfoID > 255)
        return NET_ERROR;
    return request_add(buf, 'I', first, &id, 1);
}

int U_Set1stPrinterInfo(int iInfoID, unsigned char *pcPrinterInfo)
{
    return add_info(iInfoID, pcPrinterInfo, 1);
}

int U_SetNextPrinterInfo(int iInfoID, unsigned char *pcPrinterInfo)
{
    return add_info(iInfoID, pcPrinterInfo, 0);
}

static int add_value(int iSettingID, int iLength, const unsigned char *pcData,
                     unsigned char *buf, int first)
{
    unsigned char entry[2 + MAX_DATA];

    if (iSettingID < 0 || iSettingID > 255 || iLength < 0 || iLength > MAX_DATA ||
        (iLength > 0 && pcData == NULL))
        return NET_ERROR;
    entry[0] = iSettingID;
    entry[1] = iLength;
    memcpy(entry + 2, pcData, iLength);
    return request_add(buf, 'V', first, entry, 2 + iLength);
}

int U_Set1stSettingValue(int iSettingID, int iLength, const unsigned char *pcData,
                         unsigned char *pcSettingValue)
{
    return add_value(iSettingID, iLength, pcData, pcSettingValue, 1);
}

int U_SetNextSettingValue(int iSettingID, int iLength, const unsigned char *pcData,
                          unsigned char *pcSettingValue)
{
    return add_value(iSettingID, iLength, pcData, pcSettingValue, 0);
}

/* The data of item kind/id, from the keys it stands for or from its line. Returns its length,
 * or -1 when the printer has no such item. */
static int item_data(struct printer *p, int kind, int id, unsigned char *d)
{
    struct item *it;

    if (kind == SETTING && id == 1) {           /* the name, 10 bytes zero padded */
        memset(d, 0, 10);
        memcpy(d, p->name, strlen(p->name) < 10 ? strlen(p->name) : 10);
        return 10;
    }
    if (kind == SETTING && id == 31) {
        d[0] = p->security_lock;
        return 1;
    }
    if ((it = find_item(p, kind, id)) == NULL)
        return -1;
    memcpy(d, it->data, it->len);
    return it->len;
}

/* Appends the entry id, 1 + len, len, data to the reply; 0 when it does not fit. */
static int reply_entry(struct handle *c, int id, const unsigned char *d, int len)
{
    if (c->len + 3 + len > REPLY_SIZE)
        return 0;
    c->reply[c->len] = id;
    c->reply[c->len + 1] = 1 + len;
    c->reply[c->len + 2] = len;
    memcpy(c->reply + c->len + 3, d, len);
    c->len += 3 + len;
    return 1;
}

static void start_reply(struct handle *c, int seq, int type)
{
    c->pending = 1;
    c->answered = 0;
    c->seq = seq;
    c->type = type;
    c->error = 0;
    c->len = 0;
}

/* Sends the item request in buf: the answering printer replies with those items of that kind. */
static int flush_request(int hCCB, int *piErrorCode, const int *piSeqNumber,
                         const unsigned char *buf, int kind, int type, int bIgnoreInvalid)
{
    unsigned char d[MAX_DATA];
    struct handle *c;
    struct printer *p;
    int res, i, used, len;

    if ((res = reach(hCCB, piErrorCode, &c, &p)) < 0)
        return res;
    if (buf == NULL || piSeqNumber == NULL)
        return NET_ERROR;
    start_reply(c, *piSeqNumber, type);
    if (p == NULL)
        return NET_OK;                  /* sent; nothing will answer */
    c->answered = 1;
    used = buf[0] == 'I' ? request_used(buf) : 0;
    for (i = 0; i < used; i++) {
        len = item_data(p, kind, buf[3 + i], d);
        if (len < 0) {
            if (bIgnoreInvalid)
                continue;
            c->error = SENSE_BAD_FIELD;
            c->len = 0;
            break;
        }
        if (!reply_entry(c, buf[3 + i], d, len))
            break;
    }
    return NET_OK;
}

int P_FlushStatusReq(int hCCB, int *piErrorCode, int *piSeqNumber, unsigned char *pcPrinterInfo,
                     int bIgnoreInvalid)
{
    return flush_request(hCCB, piErrorCode, piSeqNumber, pcPrinterInfo, STATUS, REPLY_STATUS,
                         bIgnoreInvalid);
}

/* iSource (1 in every call) would choose where settings are read from; there is one copy. */
int P_FlushSettingReq(int hCCB, int *piErrorCode, int *piSeqNumber, unsigned char *pcPrinterInfo,
                      int iSource, int bIgnoreInvalid)
{
    (void)iSource;
    return flush_request(hCCB, piErrorCode, piSeqNumber, pcPrinterInfo, SETTING, REPLY_SETTING,
                         bIgnoreInvalid);
}

int P_FlushPropertyReq(int hCCB, int *piErrorCode, int *piSeqNumber,
                       unsigned char *pcPrinterInfo, int bIgnoreInvalid)
{
    return flush_request(hCCB, piErrorCode, piSeqNumber, pcPrinterInfo, PROPERTY,
                         REPLY_PROPERTY, bIgnoreInvalid);
}

/* The next complete setting value of the request from offset *i; 0 at the end. */
static int next_value(const unsigned char *buf, int *i, int *id, int *len, const unsigned char **d)
{
    int used = buf[0] == 'V' ? request_used(buf) : 0;

    if (*i + 2 > used || *i + 2 + buf[3 + *i + 1] > used)
        return 0;
    *id = buf[3 + *i];
    *len = buf[3 + *i + 1];
    *d = buf + 3 + *i + 2;
    *i += 2 + *len;
    return 1;
}

/*
 * Sends the setting values in buf: the answering printer stores them and replies with the items
 * as they now read. It refuses the whole request (nothing stored) when it holds setting 31, the
 * lock, which only Px_SecurityLock changes.
 */
int P_FlushSettingValue(int hCCB, int *piErrorCode, int *piSeqNumber,
                        unsigned char *pcSettingValue, int bIgnoreInvalid, int bNoReply)
{
    unsigned char d[MAX_DATA];
    const unsigned char *v;
    struct handle *c;
    struct printer *p;
    int res, i, id, len;

    if ((res = reach(hCCB, piErrorCode, &c, &p)) < 0)
        return res;
    if (pcSettingValue == NULL || piSeqNumber == NULL)
        return NET_ERROR;
    if (bNoReply)
        c->pending = 0;
    else
        start_reply(c, *piSeqNumber, REPLY_SET_VALUE);
    if (p == NULL)
        return NET_OK;                  /* sent; nothing will store it */
    c->answered = !bNoReply;
    for (i = 0; next_value(pcSettingValue, &i, &id, &len, &v);)
        if (id == 31 && !bIgnoreInvalid) {
            c->error = SENSE_BAD_FIELD;
            return NET_OK;
        }
    for (i = 0; next_value(pcSettingValue, &i, &id, &len, &v);) {
        if (id == 1) {
            memset(p->name, 0, sizeof(p->name));
            memcpy(p->name, v, len < 10 ? len : 10);        /* up to the first zero byte */
        } else if (id == 50)
            set_item(p, STATUS, 30, v, len);
        else if (id == 54)
            set_item(p, STATUS, 35, v, len);
        else if (id != 31)
            set_item(p, SETTING, id, v, len);
    }
    write_state(printer_count);
    for (i = 0; !bNoReply && next_value(pcSettingValue, &i, &id, &len, &v);) {
        if (id == 50 || id == 54)
            len = item_data(p, STATUS, id == 50 ? 30 : 35, d);
        else
            len = item_data(p, SETTING, id, d);
        if (len >= 0 && !reply_entry(c, id, d, len))
            break;
    }
    return NET_OK;
}

/* UTF-8 text to UTF-16LE in n characters, zero filled. */
static void put_utf16(unsigned char *d, const char *s, int n)
{
    const unsigned char *u = (const unsigned char *)s;
    unsigned v;
    int i = 0;

    memset(d, 0, 2 * n);
    while (*u && i < n) {
        if (*u < 0x80)
            v = *u++;
        else if ((*u & 0xE0) == 0xC0 && u[1])
            v = (*u & 0x1F) << 6 | (u[1] & 0x3F), u += 2;
        else if ((*u & 0xF0) == 0xE0 && u[1] && u[2])
            v = (*u & 0x0F) << 12 | (u[1] & 0x3F) << 6 | (u[2] & 0x3F), u += 3;
        else {
            v = '?';
            for (u++; (*u & 0xC0) == 0x80; u++)
                ;
        }
        d[2 * i] = v & 0xFF;
        d[2 * i + 1] = v >> 8;
        i++;
    }
}

/*
 * Asks for the print queue. The reply: byte 0 the job count, then from byte 4 one 108-byte record
 * per job: the owner (16 UTF-16LE characters), the document name (32) and 12 spare bytes. Only
 * the first five jobs fit the 544 bytes the program reads.
 */
int P_QueryQueueStatus(int hCCB, int *piErrorCode, int *piSeqNumber)
{
    struct handle *c;
    struct printer *p;
    char owner[160], *bar;
    const char *document;
    int res, i, count;

    if ((res = reach(hCCB, piErrorCode, &c, &p)) < 0)
        return res;
    if (piSeqNumber == NULL)
        return NET_ERROR;
    start_reply(c, *piSeqNumber, REPLY_QUEUE);
    if (p == NULL)
        return NET_OK;
    c->answered = 1;
    count = p->njobs < QUEUE_JOBS ? p->njobs : QUEUE_JOBS;
    memset(c->reply, 0, QUEUE_SIZE);
    c->reply[0] = count;
    for (i = 0; i < count; i++) {
        snprintf(owner, sizeof(owner), "%s", p->jobs[i]);
        document = "";
        if ((bar = strchr(owner, '|')) != NULL) {
            *bar = '\0';
            document = trim(bar + 1);
        }
        put_utf16(c->reply + 4 + 108 * i, trim(owner), 16);
        put_utf16(c->reply + 4 + 108 * i + 32, document, 32);
    }
    c->len = 4 + 108 * count;
    return NET_OK;
}

/*
 * Returns the reply to the last request on the handle: 0 with the data, its length, type and
 * the request's sequence number; -1 with the printer's sense code when it refused; -5 when
 * nothing answered, after waiting iTimer milliseconds as the real wait would.
 */
int P_CheckReply(int hCCB, int *piErrorCode, int *piSeqNumber, int *piDataType,
                 unsigned char *pbyReplyData, int *piLength, int iTimer)
{
    struct handle *c = handle_of(hCCB);
    struct timespec ts;

    if (c == NULL) {
        *piErrorCode = WSAENOTSOCK;
        return NET_WINSOCK;
    }
    *piErrorCode = 0;
    if (!c->pending || !c->answered) {
        c->pending = 0;
        if (iTimer > 0) {
            ts.tv_sec = iTimer / 1000;
            ts.tv_nsec = (iTimer % 1000) * 1000000L;
            nanosleep(&ts, NULL);
        }
        return NET_TIMEOUT;
    }
    c->pending = 0;
    *piSeqNumber = c->seq;
    *piDataType = c->type;
    if (c->error) {
        *piErrorCode = c->error;
        *piLength = 0;
        return NET_ERROR;
    }
    memcpy(pbyReplyData, c->reply, c->len);
    *piLength = c->len;
    return NET_OK;
}

/* ------------------------------------------------------------------ connection */

/*
 * Opens a handle to the address (4 bytes, or 16 when bIPv6 is nonzero), as a UDP socket would,
 * whether or not a printer answers there. pcPrinterInfo gets an empty request.
 */
int P_Connect(int *hCCB, int iCommType, int *piErrorCode, int bIPv6, const unsigned char *pcIPAddr,
              unsigned char *pcPrinterInfo, int iTimer)
{
    int i;

    (void)iCommType;
    (void)iTimer;
    *hCCB = 0;
    *piErrorCode = 0;
    if (pcIPAddr == NULL)
        return NET_ERROR;
    for (i = 0; i < MAX_HANDLES && handles[i].used; i++)
        ;
    if (i == MAX_HANDLES) {
        *piErrorCode = WSAEMFILE;
        return NET_WINSOCK;
    }
    memset(&handles[i], 0, sizeof(handles[i]));
    handles[i].used = 1;
    handles[i].ipv6 = bIPv6 != 0;
    memcpy(handles[i].addr, pcIPAddr, bIPv6 ? 16 : 4);
    if (pcPrinterInfo != NULL)
        memset(pcPrinterInfo, 0, 3);
    *hCCB = i + 1;
    return NET_OK;
}

int P_Close(int hCCB, int *piErrorCode)
{
    struct handle *c = handle_of(hCCB);

    if (c == NULL) {
        *piErrorCode = WSAENOTSOCK;
        return NET_WINSOCK;
    }
    *piErrorCode = 0;
    c->used = 0;
    return NET_OK;
}

/* ------------------------------------------------------------------ printer search */

static struct list *list_of(int h)
{
    return h >= 1 && h <= MAX_LISTS && lists[h - 1].used ? &lists[h - 1] : NULL;
}

int U_OpenPrinterList(int *ptPrinterList)
{
    int i;

    for (i = 0; i < MAX_LISTS && lists[i].used; i++)
        ;
    if (i == MAX_LISTS) {
        *ptPrinterList = 0;
        return NET_ERROR;
    }
    memset(&lists[i], 0, sizeof(lists[i]));
    lists[i].used = 1;
    *ptPrinterList = i + 1;
    return NET_OK;
}

/*
 * The search: every answering printer that is listed and has an address of the family asked for
 * (bIPv6) answers it, up to ten. The answers are there at once, so iTimer is not waited out.
 * iSpaceCount gets the number of entries the list held before.
 */
int P_RefreshPrinterList(int bIPv6, int *ptPrinterList, int *piErrorCode, int iTimer)
{
    struct list *l = list_of(*ptPrinterList);
    struct netinfo *e;
    struct printer *p;
    int i, n = 0;

    (void)iTimer;
    if (l == NULL) {
        *piErrorCode = WSAENOTSOCK;
        return NET_WINSOCK;
    }
    *piErrorCode = 0;
    read_state();
    l->data.space_count = l->data.info_count;
    memset(l->data.info, 0, sizeof(l->data.info));
    for (i = 0; i < printer_count && n < LIST_SLOTS; i++) {
        p = &printers[i];
        if (!p->answers || !p->listed || !(bIPv6 ? p->has6 : p->has4))
            continue;
        e = &l->data.info[n++];
        e->protocol_ver[0] = 1;
        memcpy(e->printer_name, p->name, strlen(p->name) < 10 ? strlen(p->name) : 10);
        if (bIPv6)
            memcpy(e->ip_addr, p->ipv6, 16);
        else
            memcpy(e->ip_addr, p->ipv4, 4);
        memcpy(e->model_name, p->model, strlen(p->model) < 16 ? strlen(p->model) : 16);
        if (p->has6)
            memcpy(e->ipv6_addr1, p->ipv6, 16);
    }
    l->data.info_count = n;
    return NET_OK;
}

/* The bytes of the list: the two counts and the entries found. */
int U_GetPrinterListSize(int *ptPrinterList, int *piLength)
{
    struct list *l = list_of(*ptPrinterList);

    if (l == NULL)
        return NET_ERROR;
    *piLength = 8 + (int)sizeof(struct netinfo) * l->data.info_count;
    return NET_OK;
}

int U_GetPrinterListData(int *ptPrinterList, struct printer_list *pPrinterList, int iLength)
{
    struct list *l = list_of(*ptPrinterList);

    if (l == NULL || pPrinterList == NULL || iLength < 8)
        return NET_ERROR;
    if (iLength > (int)sizeof(struct printer_list))
        iLength = sizeof(struct printer_list);
    memcpy(pPrinterList, &l->data, iLength);
    return NET_OK;
}

int U_FreePrinterList(int *ptPrinterList)
{
    struct list *l = list_of(*ptPrinterList);

    if (l == NULL)
        return NET_ERROR;
    l->used = 0;
    *ptPrinterList = 0;
    return NET_OK;
}

/* ------------------------------------------------------------------ security lock */

/*
 * Security lock of the printer at the address (no handle), as security_lock (printer_state.h)
 * keeps it. The key is iLen bytes of pbySecurityPwd, at most the 8 the program packs.
 */
int Px_SecurityLock(int bIPv6, const unsigned char *pbyIPAdr, int iCmd,
                    const unsigned char *pbySecurityPwd, int iLen)
{
    char given[MAX_PASSWORD_BYTES + 1];
    struct printer *p;
    int rc;

    if (pbyIPAdr == NULL)
        return ERR_INVALID_FIELD;
    if (!is_loopback(bIPv6 != 0, pbyIPAdr))
        return NET_WINSOCK;
    read_state();
    if ((p = printer_at(bIPv6 != 0, pbyIPAdr)) == NULL || !p->answers)
        return NET_TIMEOUT;
    if (iLen < 0 || pbySecurityPwd == NULL)
        iLen = 0;
    if (iLen > MAX_PASSWORD_BYTES)
        iLen = MAX_PASSWORD_BYTES;
    memset(given, 0, sizeof(given));
    memcpy(given, pbySecurityPwd, iLen);
    if ((rc = security_lock(iCmd, given, p->security_password, sizeof(p->security_password),
                            &p->security_lock)) != 0)
        return rc;
    write_state(printer_count);
    return NET_OK;
}
