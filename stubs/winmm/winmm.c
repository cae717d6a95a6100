/* Stand-in for Windows' WINMM.DLL on machines without it: the one call the project makes.
   ProjectExplorer.exe.config maps WINMM.DLL to this library the Mono way (dllmap).
   This machine has no sound device for the program: the sound is taken and not played. */
int sndPlaySoundA(const char *sound_name, int flags)
{
    (void)sound_name;
    (void)flags;
    return 1;
}
