/* Stand-in for decrypt.dll, the native option-file cipher that MainForm.Program declares.
 * The real cipher is not to be had here, so this is a cipher of its own: each byte is XORed
 * with a key stream and then shifted by its position, and _decrypt undoes _encrypt exactly.
 * Both rewrite the buffer in place (cdecl). The build compiles it with gcc into the output
 * folder under the name decrypt.dll, the name the program loads. */

static unsigned char key_at(int i)
{
    unsigned int x = (unsigned int)i * 2654435761u + 0x5A17u;
    return (unsigned char)(x >> 13);
}

void _encrypt(unsigned char *buffer, int length)
{
    for (int i = 0; i < length; i++)
        buffer[i] = (unsigned char)((buffer[i] ^ key_at(i)) + i * 7);
}

void _decrypt(unsigned char *buffer, int length)
{
    for (int i = 0; i < length; i++)
        buffer[i] = (unsigned char)((unsigned char)(buffer[i] - i * 7) ^ key_at(i));
}
