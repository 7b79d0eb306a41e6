<html><body><p>Advert: a placeholder page served by the web server stand-in.</p></body></html>
