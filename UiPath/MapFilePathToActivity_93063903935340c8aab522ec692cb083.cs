/*
 * Turns a workflow file path into a new Activity, creating its type by assembly and type name at
 * run time; unmatched paths give null.
 */
using System;
using System.Activities;

namespace UiPath
{
    public static class MapFilePathToActivity_93063903935340c8aab522ec692cb083
    {
        public static Activity MapFilePathToActivity(string relativePath)
        {
            switch (relativePath)
            {
                case "Main.xaml":
                    // CreateInstance returns an ObjectHandle, so Unwrap yields the created object
                    // before the cast.
                    return (Activity)Activator.CreateInstance("Practice_Variables_Main", "Practice_Variables.Main").Unwrap();
                default:
                    // A null path also lands here.
                    return null;
            }
        }
    }
}
