/*
 * Stand-in for ABS1231.DLL, the SDK of the rewritable-card reader/writer/printer, written from
 * its callers: the 42 functions declared alike in EvviZo w/RewriteCard.cs and ValdaVik W/AbsControl.vb.
 *
 * Every CRWL* call answers in baResponse[0..2] (RSP1 card position, RSP2 read result, RSP3
 * command state, ASCII '0'..'9' as the callers' RSP* constants say) and returns 0
 * (CRW_SUCCESS) or one of the CRW_ERR_* codes.
 *
 * The device plays a card that the user puts in when the program asks for one: a read
 * (CRWLReadData2 / CRWLReadData) first answers "waiting for a card" and the next CRWLEnq hands
 * back the card's magnetic track; a write stores the track; print calls put lines on the card's
 * surface; discharge puts the card out. The card is kept in files so that what is written is
 * read back, also by the other program:
 *   ABS1231.card   the magnetic track (69 bytes, or the length of a variable-length write)
 *   ABS1231.print  the card's printed surface, one "line: text" row per printed line
 *   ABS1231.log    every call, one row each
 * in the folder named by the environment variable ABS1231_DIR, else beside this library.
 * Built as a shared object that the programs' App.config maps to ABS1231.DLL (<dllmap>).
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define CRW_SUCCESS 0
#define CRW_ERR_INITIALIZE (-30)
#define CRW_ERR_COMPORT (-40)
#define CRW_ERR_LENGTH (-50)

#define TRACK 69
#define MAXDATA 1024
#define MAXLINE 240

typedef unsigned char byte;

enum { IDLE, WAIT_READ, CLEAN_WAIT, CLEAN_BUSY };

static int session;     /* CRWInitialize(2) done, CRWTerminate not yet */
static int card_in;     /* a card is in the device */
static int pending = IDLE;
static int port_no;

static void path(char *buf, size_t n, const char *name)
{
    const char *dir = getenv("ABS1231_DIR");
    Dl_info info;
    char self[4096] = ".";

    if (dir == NULL || *dir == '\0') {
        if (dladdr((void *)path, &info) && info.dli_fname != NULL) {
            char *slash;
            snprintf(self, sizeof self, "%s", info.dli_fname);
            slash = strrchr(self, '/');
            if (slash != NULL)
                *slash = '\0';
            else
                strcpy(self, ".");
        }
        dir = self;
    }
    snprintf(buf, n, "%s/%s", dir, name);
}

static void logf_(const char *fmt, ...)
{
    char p[4200];
    FILE *f;
    va_list ap;

    path(p, sizeof p, "ABS1231.log");
    f = fopen(p, "a");
    if (f == NULL)
        return;
    va_start(ap, fmt);
    vfprintf(f, fmt, ap);
    va_end(ap);
    fputc('\n', f);
    fclose(f);
}

static void respond(byte *r, byte rsp1, byte rsp2, byte rsp3)
{
    if (r == NULL)
        return;
    r[0] = rsp1;
    r[1] = rsp2;
    r[2] = rsp3;
}

static byte position(void) { return card_in ? 0x31 : 0x30; }

/* The track as stored, padded with spaces to at least len bytes; returns the stored length. */
static int load_track(byte *dst, int len)
{
    char p[4200];
    FILE *f;
    int n = 0;

    memset(dst, ' ', len);
    path(p, sizeof p, "ABS1231.card");
    f = fopen(p, "rb");
    if (f != NULL) {
        n = (int)fread(dst, 1, len, f);
        fclose(f);
    }
    return n;
}

static void save_track(const byte *src, int len)
{
    char p[4200];
    FILE *f;

    path(p, sizeof p, "ABS1231.card");
    f = fopen(p, "wb");
    if (f == NULL)
        return;
    fwrite(src, 1, len, f);
    fclose(f);
}

/* Text data ends at NUL, CR or LF, or after max bytes. */
static int text_len(const byte *data, int max)
{
    int n = 0;
    if (data == NULL)
        return 0;
    while (n < max && data[n] != 0 && data[n] != '\r' && data[n] != '\n')
        n++;
    return n;
}

static void write_text_track(const byte *data)
{
    byte t[TRACK];
    int n = text_len(data, TRACK);

    memset(t, ' ', TRACK);
    if (n > 0)
        memcpy(t, data, n);
    save_track(t, TRACK);
}

/* One printed line: an ESC 's' height kind header (MakePrintExeData) is left out. */
static void print_line(int clear, int line, const byte *data)
{
    char p[4200];
    FILE *f;
    int n;

    if (data != NULL && data[0] == 0x1B && data[1] == 's')
        data += 4;
    n = text_len(data, MAXLINE);
    path(p, sizeof p, "ABS1231.print");
    f = fopen(p, clear ? "wb" : "ab");
    if (f == NULL)
        return;
    fprintf(f, "%d: ", line);
    if (n > 0)
        fwrite(data, 1, n, f);
    fputc('\n', f);
    fclose(f);
}

#define NEED_SESSION(r) do { if (!session) { respond((r), position(), 0x30, 0x30); return CRW_ERR_INITIALIZE; } } while (0)

int CRWInitialize(byte *r, int port, int speed, int parity, int stop, int wait)
{
    logf_("CRWInitialize port=%d speed=%d parity=%d stop=%d wait=%d", port, speed, parity, stop, wait);
    if (port < 1)
        return CRW_ERR_COMPORT;
    session = 1;
    port_no = port;
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWInitialize2(int port, int speed, int parity, int stop, int wait)
{
    logf_("CRWInitialize2 port=%d speed=%d parity=%d stop=%d wait=%d", port, speed, parity, stop, wait);
    if (port < 1)
        return CRW_ERR_COMPORT;
    session = 1;
    port_no = port;
    return CRW_SUCCESS;
}

void CRWTerminate(void)
{
    logf_("CRWTerminate");
    session = 0;
    pending = IDLE;
}

int CRWSetCommunicateRetry(int retry)
{
    logf_("CRWSetCommunicateRetry %d", retry);
    return session ? CRW_SUCCESS : CRW_ERR_INITIALIZE;
}

int CRWLInitialize(byte *r, byte mode)
{
    NEED_SESSION(r);
    logf_("CRWLInitialize mode=%02X", mode);
    pending = IDLE;
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLInitialize2(byte *r, byte mode, byte abort_)
{
    NEED_SESSION(r);
    logf_("CRWLInitialize2 mode=%02X abort=%02X", mode, abort_);
    pending = IDLE;
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLReadStatus(byte *r)
{
    NEED_SESSION(r);
    respond(r, position(), 0x30, pending == WAIT_READ || pending == CLEAN_WAIT ? 0x34 : 0x30);
    return CRW_SUCCESS;
}

/* A read waits for the card; CRWLEnq / CRWLGetData then hand its track back. */
int CRWLReadData(byte *r, byte mode)
{
    NEED_SESSION(r);
    logf_("CRWLReadData mode=%02X", mode);
    pending = WAIT_READ;
    respond(r, position(), 0x30, 0x34);
    return CRW_SUCCESS;
}

int CRWLReadData2(byte *r, byte mode, byte bits, byte track, byte *data)
{
    NEED_SESSION(r);
    logf_("CRWLReadData2 mode=%02X bits=%02X track=%02X", mode, bits, track);
    pending = WAIT_READ;
    respond(r, position(), 0x30, 0x34);
    return CRW_SUCCESS;
}

static int enq(byte *r, byte *data)
{
    NEED_SESSION(r);
    switch (pending) {
    case WAIT_READ:
        card_in = 1;
        pending = IDLE;
        if (data != NULL)
            load_track(data, TRACK);
        logf_("card read");
        respond(r, 0x31, 0x30, 0x30);
        break;
    case CLEAN_WAIT:
        card_in = 1;
        pending = CLEAN_BUSY;
        respond(r, 0x32, 0x30, 0x33);
        break;
    case CLEAN_BUSY:
        card_in = 0;
        pending = IDLE;
        logf_("cleaning done");
        respond(r, 0x30, 0x30, 0x30);
        break;
    default:
        if (data != NULL && card_in)
            load_track(data, TRACK);
        respond(r, position(), 0x30, 0x30);
    }
    return CRW_SUCCESS;
}

int CRWLEnq(byte *r, byte *data) { return enq(r, data); }
int CRWLEnq2(byte *r, byte *data) { return enq(r, data); }

int CRWLGetData(byte *r, byte *data)
{
    NEED_SESSION(r);
    if (pending == WAIT_READ) {
        card_in = 1;
        pending = IDLE;
    }
    if (data != NULL)
        load_track(data, TRACK);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLCancel(byte *r)
{
    NEED_SESSION(r);
    logf_("CRWLCancel");
    pending = IDLE;
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

static int write_text(const char *name, byte *r, const byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    write_text_track(data);
    logf_("%s %.*s", name, text_len(data, TRACK), data != NULL ? (const char *)data : "");
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLWriteData(byte *r, byte *data) { return write_text("CRWLWriteData", r, data); }
int CRWLWriteDataL(byte *r, byte mode, byte bits, byte *data) { return write_text("CRWLWriteDataL", r, data); }
int CRWLWriteData2(byte *r, byte mode, byte bits, byte track, byte *data) { return write_text("CRWLWriteData2", r, data); }

int CRWLWriteDataDischargeCard(byte *r, byte *data)
{
    int ret = write_text("CRWLWriteDataDischargeCard", r, data);
    if (ret == CRW_SUCCESS) {
        card_in = 0;
        respond(r, 0x30, 0x30, 0x30);
    }
    return ret;
}

int CRWLWriteBinaryData(byte *r, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    if (data != NULL)
        save_track(data, TRACK);
    logf_("CRWLWriteBinaryData");
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLWriteVariableLengthDataL(byte *r, byte mode, byte bits, int len, byte *data)
{
    NEED_SESSION(r);
    if (len < 0 || len > MAXDATA)
        return CRW_ERR_LENGTH;
    card_in = 1;
    if (data != NULL)
        save_track(data, len);
    logf_("CRWLWriteVariableLengthDataL len=%d", len);
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLReadDataL(byte *r, byte mode, byte bits, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    if (data != NULL)
        load_track(data, TRACK);
    logf_("CRWLReadDataL");
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLGetVariableLengthData(byte *r, int *len, byte *data)
{
    byte buf[MAXDATA];
    int n;

    NEED_SESSION(r);
    n = load_track(buf, MAXDATA);
    if (len != NULL) {
        if (*len > 0 && *len < n)
            n = *len;
        *len = n;
    }
    if (data != NULL)
        memcpy(data, buf, n);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLReadVariableLengthDataL(byte *r, byte mode, byte bits, int *len, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    logf_("CRWLReadVariableLengthDataL");
    return CRWLGetVariableLengthData(r, len, data);
}

/* Print calls: bBuffClr '0' starts a new surface (the first line of a card), '1' adds to it. */
int CRWLPrintL(byte *r, byte mode, byte clr, byte line, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    print_line(clr == 0x30, line, data);
    logf_("CRWLPrintL mode=%02X clr=%02X line=%d", mode, clr, line);
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLPrint(byte *r, byte line, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    print_line(line <= 1, line, data);
    logf_("CRWLPrint line=%d", line);
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLPrint20Lines(byte *r, byte line, byte *data) { return CRWLPrint(r, line, data); }

int CRWLPrintDischargeCard(byte *r, byte line, byte *data)
{
    int ret = CRWLPrint(r, line, data);
    if (ret == CRW_SUCCESS) {
        card_in = 0;
        respond(r, 0x30, 0x30, 0x30);
    }
    return ret;
}

int CRWLPrintBarCode(byte *r, byte mode, byte clr, byte kind, byte guide, byte width, byte height,
                     byte x, byte y, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    print_line(clr == 0x30, 0, data);
    logf_("CRWLPrintBarCode kind=%02X at %d,%d", kind, x, y);
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLPrintImage(byte *r, byte mode, byte clr, int xw, int yw, int xp, int yp, byte *data)
{
    NEED_SESSION(r);
    card_in = 1;
    logf_("CRWLPrintImage %dx%d at %d,%d", xw, yw, xp, yp);
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLTestPrint(int wait, byte mode)
{
    logf_("CRWLTestPrint wait=%d mode=%02X", wait, mode);
    if (!session)
        return CRW_ERR_INITIALIZE;
    print_line(1, 1, (const byte *)"TEST PRINT");
    return CRW_SUCCESS;
}

int CRWLSetPrint(byte *r, byte card, byte form, byte coord)
{
    NEED_SESSION(r);
    logf_("CRWLSetPrint card=%d form=%02X", card, form);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLSetPrint2(byte *r, byte card, byte form, byte font, byte coord)
{
    NEED_SESSION(r);
    logf_("CRWLSetPrint2 card=%d form=%02X font=%02X", card, form, font);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLRegisterFont(byte *r, byte number, byte *data)
{
    NEED_SESSION(r);
    logf_("CRWLRegisterFont %d", number);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLDischargeCard(byte *r)
{
    NEED_SESSION(r);
    logf_("CRWLDischargeCard");
    card_in = 0;
    pending = IDLE;
    respond(r, 0x30, 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLDischargeCardDispenser(byte *r) { return CRWLDischargeCard(r); }

int CRWLTakeInCardDispenser(byte *r)
{
    NEED_SESSION(r);
    logf_("CRWLTakeInCardDispenser");
    card_in = 1;
    respond(r, 0x31, 0x30, 0x30);
    return CRW_SUCCESS;
}

/* Cleaning waits for the cleaning card, runs busy once, then puts it out (CRWLEnq2 steps it). */
int CRWLCleaning(byte *r)
{
    NEED_SESSION(r);
    logf_("CRWLCleaning");
    pending = CLEAN_WAIT;
    respond(r, 0x30, 0x30, 0x34);
    return CRW_SUCCESS;
}

int CRWLControlLED(byte *r, byte mode)
{
    NEED_SESSION(r);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLSetRetry(byte *r, byte count)
{
    NEED_SESSION(r);
    logf_("CRWLSetRetry %d", count);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLBattCheck(byte *r)
{
    NEED_SESSION(r);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

int CRWLSetRtcDate(byte *r, byte *data)
{
    NEED_SESSION(r);
    logf_("CRWLSetRtcDate %.12s", data != NULL ? (const char *)data : "");
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

/* The clock as ASCII YYMMDDhhmmss (12 bytes). */
int CRWLGetRtcDate(byte *r, byte *data)
{
    char buf[16];
    time_t now = time(NULL);
    struct tm tm;

    NEED_SESSION(r);
    localtime_r(&now, &tm);
    strftime(buf, sizeof buf, "%y%m%d%H%M%S", &tm);
    if (data != NULL)
        memcpy(data, buf, 12);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}

/* The firmware version as ASCII (8 bytes). */
int CRWLGetVersion(byte *r, byte *data)
{
    NEED_SESSION(r);
    if (data != NULL)
        memcpy(data, "V1.00-SI", 8);
    respond(r, position(), 0x30, 0x30);
    return CRW_SUCCESS;
}
