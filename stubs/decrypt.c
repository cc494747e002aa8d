/* Stand-in for decrypt.dll (a Windows DLL, not on this machine), built as libdecrypt.so.
   It is not the real file format's cipher: _encrypt adds a key that depends on each byte's
   position, and _decrypt takes the same key away, both in place over length bytes. */

static unsigned char key(int position)
{
    return (unsigned char)(position * 37 + 11);
}

void _encrypt(unsigned char *buffer, int length)
{
    for (int i = 0; i < length; i++)
        buffer[i] = (unsigned char)(buffer[i] + key(i));
}

void _decrypt(unsigned char *buffer, int length)
{
    for (int i = 0; i < length; i++)
        buffer[i] = (unsigned char)(buffer[i] - key(i));
}
