<?php
// Stand-in for the airline's web server script CountPirep.php: answers, as bare digits, how many
// flight reports (rows of pireps in XSNbd) the reservation reservasID has.
$db = new PDO('mysql:host=127.0.0.1;dbname=XSNbd', 'ixdedex', 'ixdedex');
$consulta = $db->prepare('SELECT COUNT(*) FROM pireps WHERE reservasID = ?');
$consulta->execute([$_GET['reservasID']]);
echo $consulta->fetchColumn();
