/* Stand-in for mp3infp.dll, the Windows tag reader that TagRW.vb calls for every track: the four
   functions it calls, with the reading handed on to TagLib's C binding (libtag_c). The file type
   comes from the file's extension, the MP3 tag kinds from the file's own bytes, and the title
   (INAM… keys) and artist (IART… keys) from TagLib. TagLib's C binding gives a WAV file's ID3v2
   tag only, not its RIFF INFO list, so a WAV tagged only with INFO reads as untagged here.
   Under Mono, TagRW's by-reference LPStr buffer arrives as a char**: GetValue stores a new string
   there, which the marshaller frees. */
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdio.h>
#include <taglib/tag_c.h>

static char *loaded;

/* 0 when the file can be read; else a Windows error code, and the previous file stays loaded. */
int mp3infp_Load(int hWnd, const char *szFileName)
{
    FILE *file = fopen(szFileName, "rb");
    (void)hWnd;
    if (!file) return 2; /* ERROR_FILE_NOT_FOUND */
    fclose(file);
    free(loaded);
    loaded = strdup(szFileName);
    return 0;
}

/* TagRW's MP3INFP_FILE_* values, by extension. */
int mp3infp_GetType(void)
{
    static const char *types[] = {"", ".mp3", ".wav", ".avi", ".vqf", ".wma", "", ".ogg", ".ape"};
    const char *dot = loaded ? strrchr(loaded, '.') : NULL;
    for (int i = 1; dot && i < (int)(sizeof types / sizeof *types); i++)
        if (*types[i] && strcasecmp(dot, types[i]) == 0) return i;
    return 0;
}

/* MP3INFP_HAS_MP3_ID3V2 (2) for an ID3v2 header at the start, ID3V1 (1) for a tag in the last 128 bytes. */
int mp3infp_mp3_GetTagType(void)
{
    char head[3], tail[3];
    int kinds = 0;
    FILE *file = loaded ? fopen(loaded, "rb") : NULL;
    if (!file) return 0;
    if (fread(head, 1, 3, file) == 3 && memcmp(head, "ID3", 3) == 0) kinds |= 2;
    if (fseek(file, -128, SEEK_END) == 0 && fread(tail, 1, 3, file) == 3 && memcmp(tail, "TAG", 3) == 0) kinds |= 1;
    fclose(file);
    return kinds;
}

int mp3infp_GetValue(const char *szValueName, char **buf)
{
    int found = 0;
    TagLib_File *file = loaded ? taglib_file_new(loaded) : NULL;
    if (!file) return 0;
    if (taglib_file_is_valid(file)) {
        TagLib_Tag *tag = taglib_file_tag(file);
        char *value = NULL;
        if (tag && strncmp(szValueName, "INAM", 4) == 0) value = taglib_tag_title(tag);
        if (tag && strncmp(szValueName, "IART", 4) == 0) value = taglib_tag_artist(tag);
        if (value && *value) {
            *buf = strdup(value);
            found = 1;
        }
        taglib_tag_free_strings();
    }
    taglib_file_free(file);
    return found;
}
