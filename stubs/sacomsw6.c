/* Stand-in for SACOMSW6.DLL, the board's Windows driver: its inputs read back its outputs. */
static unsigned char open[256], out[256][256];

short Sacomsw6_Device_Open(short Id)
{
    if (Id < 0 || Id > 255) return -1;
    return open[Id] = 1, 0;
}

void Sacomsw6_Device_Close(short Id)
{
    if (Id >= 0 && Id <= 255) open[Id] = 0;
}

short Sacomsw6_Out(short Id, unsigned char ch, unsigned char OnOff)
{
    return Id < 0 || Id > 255 || !open[Id] ? -1 : (out[Id][ch] = OnOff, 0);
}

short Sacomsw6_In(short Id, unsigned char ch, unsigned char *OnOff)
{
    return Id < 0 || Id > 255 || !open[Id] ? -1 : (*OnOff = out[Id][ch], 0);
}
