// Stands in for the robot host: asks MapFilePathToActivity for the activity of each workflow file named.
foreach (var path in args)
{
    var activity = UiPath.MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity(path);
    System.Console.WriteLine($"{path}: {activity?.GetType().FullName ?? "no workflow"}");
}
