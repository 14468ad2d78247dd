// Stand-in for the workflow runtime, which no registry here serves: only the type the code names.
namespace System.Activities
{
    public abstract class Activity
    {
    }
}
