/*
 * Stand-in for decrypt.dll, the game's own save cipher, which is not to be had here.
 * Saves made by the game itself do not open with it: it only lets the program's open and
 * save run on saves that it encrypted itself. Built as libdecrypt.so, the name under which
 * Mono looks for decrypt.dll.
 *
 * Each byte is offset by an odd value from a keystream, so _decrypt undoes _encrypt in
 * place, and neither is the identity nor its own inverse.
 */

static unsigned char key(unsigned int *state)
{
    *state = *state * 1103515245u + 12345u;
    return (unsigned char)((*state >> 16) | 1u);
}

void _encrypt(unsigned char *buf, int length)
{
    unsigned int state = 0x42614cu;
    for (int i = 0; i < length; i++)
        buf[i] = (unsigned char)(buf[i] + key(&state));
}

void _decrypt(unsigned char *buf, int length)
{
    unsigned int state = 0x42614cu;
    for (int i = 0; i < length; i++)
        buf[i] = (unsigned char)(buf[i] - key(&state));
}
