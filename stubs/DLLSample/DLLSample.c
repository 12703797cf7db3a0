/*
 * Stand-in for the native licence library DLLSample.dll that 008's Licensing class calls
 * through P/Invoke. The real library is a licence check that can't be had here, so this one
 * licenses nothing: IsFeatureValid refuses every feature. Built with gcc by 008's project
 * into libDLLSample.so beside the wrapper, where Mono looks for "DLLSample.dll".
 */

/* Nothing to set up: there is no licence store. */
void InitDLL(void)
{
}

/* A four-byte BOOL, as the wrapper marshals it: every feature is not licensed. */
int IsFeatureValid(unsigned long long featureID)
{
    (void)featureID;
    return 0;
}
