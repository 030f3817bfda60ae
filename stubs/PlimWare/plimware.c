/*
 * Stand-in for PlimWare.dll, the billing service's licence library: a Windows DLL that can't be
 * had here. Built as a shared library named PlimWare.dll beside alteDor.exe. It holds only the
 * functions that Form1_Load calls and answers as an unpaid copy whose trial has ended:
 * initialised, not valid, trial over, no days left.
 * PlimWareStandInSet is for tests only: nothing in the program calls it.
 */

static long appValid = 0;
static long trialPeriod = 0;
static long daysLeft = 0;

long PlimusInitSilent(long productId)
{
    (void)productId;
    return 1;
}

long PlimusIsAppValid(void)
{
    return appValid;
}

long PlimusCheckTrialPeriod(void)
{
    return trialPeriod;
}

long PlimusDaysLeft(void)
{
    return daysLeft;
}

void PlimWareStandInSet(long isAppValid, long checkTrialPeriod, long daysLeftAnswer)
{
    appValid = isAppValid;
    trialPeriod = checkTrialPeriod;
    daysLeft = daysLeftAnswer;
}
