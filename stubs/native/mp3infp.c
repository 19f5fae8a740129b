/* Stand-in for mp3infp.dll, the Windows tag reader that TagRW.vb calls for every track.
   Mono cannot marshal the UnmanagedType.AnsiBStr that mp3infp_GetValue declares
   ("string marshalling conversion 35 not implemented"), so no replacement can hand a tag back
   through it. This one reports every file as MP3INFP_FILE_UNKNOWN (0): getTagTitle and
   getTagArtist then return "" and LoadMusic goes on with the captions taken from the file name. */

int mp3infp_Load(int hWnd, const char *szFileName)
{
    (void)hWnd;
    (void)szFileName;
    return 0;
}

int mp3infp_GetType(void)
{
    return 0; /* MP3INFP_FILE_UNKNOWN */
}

int mp3infp_mp3_GetTagType(void)
{
    return 0;
}

int mp3infp_GetValue(const char *szValueName, void *buf)
{
    (void)szValueName;
    (void)buf;
    return 0;
}
