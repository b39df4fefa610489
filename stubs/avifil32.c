/*
 * Stand-in for avifil32.dll's AVIFileInit, AVIFileOpenA, AVIFileInfoA, AVIFileGetStream,
 * AVIStreamInfo, AVIStreamRelease, AVIFileRelease and AVIFileExit, the avifil32 functions that
 * MovieInfos (src/MovieInfos.vb) calls. Not the Windows library: a small replacement that reads
 * the file's RIFF AVI header (the "avih" chunk, and the "strh" and "strn" chunks of each stream)
 * and fills the AVIInfo and STREAMInfo structures declared in MovieInfos.vb. It is mapped to
 * avifil32 by <dllmap> in src/App.config. Handles are 32-bit integers there, so a file handle is
 * an index into a table of opened files, and a stream handle one into its streams.
 */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

#define AVIERR_OK 0
#define AVIERR_BADFORMAT ((int32_t)0x80044066)
#define AVIERR_MEMORY ((int32_t)0x80044067)
#define AVIERR_BADHANDLE ((int32_t)0x8004406C)
#define AVIERR_FILEOPEN ((int32_t)0x8004406F)
#define AVIERR_NODATA ((int32_t)0x80044073)
#define AVIFILECAPS_CANREAD 0x01
#define MAX_FILES 64
#define MAX_STREAMS 32

typedef struct {
    uint32_t dwMaxBytesPerSec;
    uint32_t dwFlags;
    uint32_t dwCaps;
    uint32_t dwStreams;
    uint32_t dwSuggestedBufferSize;
    uint32_t dwWidth;
    uint32_t dwHeight;
    uint32_t dwScale;
    uint32_t dwRate;
    uint32_t dwLength;
    uint32_t dwEditCount;
    char szFileType[64];
} AVIFILEINFOA;

/* The "avih" chunk. */
typedef struct {
    uint32_t dwMicroSecPerFrame;
    uint32_t dwMaxBytesPerSec;
    uint32_t dwPaddingGranularity;
    uint32_t dwFlags;
    uint32_t dwTotalFrames;
    uint32_t dwInitialFrames;
    uint32_t dwStreams;
    uint32_t dwSuggestedBufferSize;
    uint32_t dwWidth;
    uint32_t dwHeight;
    uint32_t dwReserved[4];
} MAIN_HEADER;

/* A "strh" chunk. */
typedef struct {
    char fccType[4];
    char fccHandler[4];
    uint32_t dwFlags;
    uint16_t wPriority;
    uint16_t wLanguage;
    uint32_t dwInitialFrames;
    uint32_t dwScale;
    uint32_t dwRate;
    uint32_t dwStart;
    uint32_t dwLength;
    uint32_t dwSuggestedBufferSize;
    uint32_t dwQuality;
    uint32_t dwSampleSize;
    int16_t rcFrame[4];
} STREAM_HEADER;

typedef struct {
    uint32_t fccType;
    uint32_t fccHandler;
    uint32_t dwFlags;
    uint32_t dwCaps;
    uint16_t wPriority;
    uint16_t wLanguage;
    uint32_t dwScale;
    uint32_t dwRate;
    uint32_t dwStart;
    uint32_t dwLength;
    uint32_t dwInitialFrames;
    uint32_t dwSuggestedBufferSize;
    uint32_t dwQuality;
    uint32_t dwSampleSize;
    int32_t rcFrame[4];
    uint32_t dwEditCount;
    uint32_t dwFormatChangeCount;
    char szName[64];
} AVISTREAMINFOA;

typedef struct {
    MAIN_HEADER main;
    STREAM_HEADER streams[MAX_STREAMS];
    char names[MAX_STREAMS][64];
    int nStreams;
    int hasMain;
} HEADERS;

static AVIFILEINFOA files[MAX_FILES];
static AVISTREAMINFOA streams[MAX_FILES][MAX_STREAMS];
static int nStreams[MAX_FILES];
static volatile int used[MAX_FILES];

static uint32_t le32(const unsigned char *b)
{
    return b[0] | b[1] << 8 | b[2] << 16 | (uint32_t)b[3] << 24;
}

/* Reads at most size bytes of the chunk body at pos into dst, zero-filling the rest. */
static void read_body(FILE *f, long pos, uint32_t size, void *dst, size_t dstSize)
{
    memset(dst, 0, dstSize);
    fseek(f, pos, SEEK_SET);
    size_t n = fread(dst, 1, size < dstSize ? size : dstSize, f);
    (void)n;
}

/* The bytes to copy into a caller's structure of lSize bytes. */
static size_t copy_size(int32_t lSize, size_t size)
{
    return lSize < 0 ? 0 : (size_t)lSize < size ? (size_t)lSize : size;
}

/* Walks the chunks between pos and end, going into the "hdrl" and "strl" lists. */
static void read_chunks(FILE *f, long pos, long end, HEADERS *h)
{
    unsigned char head[12];
    while (pos + 8 <= end) {
        fseek(f, pos, SEEK_SET);
        if (fread(head, 1, 12, f) < 8)
            return;
        uint32_t size = le32(head + 4);
        long next = pos + 8 + (long)size + (size & 1);
        if (next > end)
            next = end;
        if (memcmp(head, "LIST", 4) == 0 && (memcmp(head + 8, "hdrl", 4) == 0 || memcmp(head + 8, "strl", 4) == 0)) {
            read_chunks(f, pos + 12, next, h);
            if (memcmp(head + 8, "hdrl", 4) == 0)
                return; /* the headers end here; the rest is the film itself */
        } else if (memcmp(head, "avih", 4) == 0) {
            read_body(f, pos + 8, size, &h->main, sizeof(h->main));
            h->hasMain = 1;
        } else if (memcmp(head, "strh", 4) == 0 && h->nStreams < MAX_STREAMS) {
            read_body(f, pos + 8, size, &h->streams[h->nStreams++], sizeof(STREAM_HEADER));
        } else if (memcmp(head, "strn", 4) == 0 && h->nStreams > 0) {
            read_body(f, pos + 8, size, h->names[h->nStreams - 1], 63);
        }
        pos = next;
    }
}

void AVIFileInit(void)
{
}

void AVIFileExit(void)
{
}

int32_t AVIFileOpenA(int32_t *ppfile, const char *szFile, int32_t mode, int32_t pclsidHandler)
{
    (void)mode;
    (void)pclsidHandler;
    *ppfile = 0;
    /* Paths come with '\' separators, which name nothing here. */
    char path[4096];
    snprintf(path, sizeof(path), "%s", szFile);
    for (char *p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    FILE *f = fopen(path, "rb");
    if (f == NULL)
        return AVIERR_FILEOPEN;

    unsigned char riff[12];
    HEADERS h;
    memset(&h, 0, sizeof(h));
    if (fread(riff, 1, 12, f) == 12 && memcmp(riff, "RIFF", 4) == 0 && memcmp(riff + 8, "AVI ", 4) == 0)
        read_chunks(f, 12, 8 + (long)le32(riff + 4), &h);
    fclose(f);
    if (!h.hasMain)
        return AVIERR_BADFORMAT;

    int i = 0;
    while (i < MAX_FILES && !__sync_bool_compare_and_swap(&used[i], 0, 1))
        i++;
    if (i == MAX_FILES)
        return AVIERR_MEMORY;

    AVIFILEINFOA *info = &files[i];
    memset(info, 0, sizeof(*info));
    info->dwMaxBytesPerSec = h.main.dwMaxBytesPerSec;
    info->dwFlags = h.main.dwFlags;
    info->dwCaps = AVIFILECAPS_CANREAD;
    info->dwStreams = h.nStreams > 0 ? (uint32_t)h.nStreams : h.main.dwStreams;
    info->dwSuggestedBufferSize = h.main.dwSuggestedBufferSize;
    info->dwWidth = h.main.dwWidth;
    info->dwHeight = h.main.dwHeight;
    memcpy(info->szFileType, riff + 8, 3);

    /* The file's time unit is the video stream's frame (rate / scale frames a second), or the
     * frame of the main header when there is no video stream. */
    info->dwScale = h.main.dwMicroSecPerFrame;
    info->dwRate = 1000000;
    info->dwLength = h.main.dwTotalFrames;
    for (int s = 0; s < h.nStreams; s++) {
        if (memcmp(h.streams[s].fccType, "vids", 4) == 0 && h.streams[s].dwScale != 0 && h.streams[s].dwRate != 0) {
            info->dwScale = h.streams[s].dwScale;
            info->dwRate = h.streams[s].dwRate;
            info->dwLength = 0;
            break;
        }
    }
    /* The length is the end of the longest stream, in that unit. */
    for (int s = 0; s < h.nStreams; s++) {
        STREAM_HEADER *st = &h.streams[s];
        if (st->dwRate == 0 || info->dwScale == 0)
            continue;
        unsigned __int128 num = ((unsigned __int128)st->dwStart + st->dwLength) * st->dwScale * info->dwRate;
        unsigned __int128 den = (unsigned __int128)st->dwRate * info->dwScale;
        unsigned __int128 len = (num + den - 1) / den;
        if (len > info->dwLength)
            info->dwLength = (uint32_t)len;
    }
    for (int s = 0; s < h.nStreams; s++) {
        STREAM_HEADER *st = &h.streams[s];
        AVISTREAMINFOA *si = &streams[i][s];
        memset(si, 0, sizeof(*si));
        memcpy(&si->fccType, st->fccType, 4);
        memcpy(&si->fccHandler, st->fccHandler, 4);
        si->dwFlags = st->dwFlags;
        si->wPriority = st->wPriority;
        si->wLanguage = st->wLanguage;
        si->dwScale = st->dwScale;
        si->dwRate = st->dwRate;
        si->dwStart = st->dwStart;
        si->dwLength = st->dwLength;
        si->dwInitialFrames = st->dwInitialFrames;
        si->dwSuggestedBufferSize = st->dwSuggestedBufferSize;
        si->dwQuality = st->dwQuality;
        si->dwSampleSize = st->dwSampleSize;
        for (int k = 0; k < 4; k++)
            si->rcFrame[k] = st->rcFrame[k];
        memcpy(si->szName, h.names[s], 64);
    }
    nStreams[i] = h.nStreams;
    *ppfile = i + 1;
    return AVIERR_OK;
}

/* Copies at most lSize bytes of the structure. */
int32_t AVIFileInfoA(int32_t pfile, AVIFILEINFOA *pfi, int32_t lSize)
{
    if (pfile < 1 || pfile > MAX_FILES || !used[pfile - 1])
        return AVIERR_BADHANDLE;
    memcpy(pfi, &files[pfile - 1], copy_size(lSize, sizeof(*pfi)));
    return AVIERR_OK;
}

/* Gives the lParam-th stream of type fccType (any type for 0). */
int32_t AVIFileGetStream(int32_t pfile, int32_t *ppavi, int32_t fccType, int32_t lParam)
{
    *ppavi = 0;
    if (pfile < 1 || pfile > MAX_FILES || !used[pfile - 1])
        return AVIERR_BADHANDLE;
    for (int s = 0; s < nStreams[pfile - 1]; s++) {
        if (fccType != 0 && streams[pfile - 1][s].fccType != (uint32_t)fccType)
            continue;
        if (lParam-- == 0) {
            *ppavi = (pfile - 1) * MAX_STREAMS + s + 1;
            return AVIERR_OK;
        }
    }
    return AVIERR_NODATA;
}

int32_t AVIStreamInfo(int32_t pavi, AVISTREAMINFOA *psi, int32_t lSize)
{
    if (pavi < 1 || pavi > MAX_FILES * MAX_STREAMS)
        return AVIERR_BADHANDLE;
    memcpy(psi, &streams[(pavi - 1) / MAX_STREAMS][(pavi - 1) % MAX_STREAMS], copy_size(lSize, sizeof(*psi)));
    return AVIERR_OK;
}

int32_t AVIStreamRelease(int32_t pavi)
{
    (void)pavi;
    return 0;
}

int32_t AVIFileRelease(int32_t pfile)
{
    if (pfile >= 1 && pfile <= MAX_FILES)
        used[pfile - 1] = 0;
    return 0;
}
