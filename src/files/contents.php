<?php
// Index page that "Export all HTML files" ships with the pages: lists the .html files of this folder.
// contents.php?sort=name|size (default name), ?columns=1..5 (default 4), ?search=word or phrase.
$sort = (isset($_GET['sort']) && $_GET['sort'] == 'size') ? 'size' : 'name';
$columns = isset($_GET['columns']) ? (int)$_GET['columns'] : 4;
if ($columns < 1 || $columns > 5) $columns = 4;
$search = isset($_GET['search']) ? trim($_GET['search']) : '';

$pages = array();
foreach (glob(__DIR__ . '/*.html') as $file) {
    if ($search != '' && stripos(strip_tags(file_get_contents($file)), $search) === false) continue;
    $pages[basename($file)] = filesize($file);
}
if ($sort == 'size') asort($pages); else ksort($pages, SORT_NATURAL | SORT_FLAG_CASE);
?>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8"><title>Contents</title></head>
<body>
<h1>Contents</h1>
<form method="get">
<input type="hidden" name="sort" value="<?= $sort ?>">
<input type="hidden" name="columns" value="<?= $columns ?>">
<input type="text" name="search" value="<?= htmlspecialchars($search) ?>">
<input type="submit" value="Search">
</form>
<table>
<?php foreach (array_chunk($pages, $columns, true) as $row): ?>
<tr>
<?php foreach ($row as $name => $size): ?>
<td><a href="<?= rawurlencode($name) ?>"><?= htmlspecialchars(substr($name, 0, -5)) ?></a> (<?= $size ?> bytes)</td>
<?php endforeach ?>
</tr>
<?php endforeach ?>
</table>
<?php if (!$pages) echo '<p>No pages found.</p>'; ?>
</body>
</html>
