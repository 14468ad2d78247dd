// The compiled Main.xaml workflow. Its body is not part of these sources, so the class holds no more than this.
using System.Activities;

namespace Practice_Variables
{
    public class Main : Activity
    {
    }
}
